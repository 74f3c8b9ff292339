// Stand-in for the series and data points of the framework's Chart control (System.Windows.Forms.DataVisualization.Charting),
// because Mono's implementation is not implemented. Only the members this project uses: Series, its Points
// (Clear, AddXY, DataBindXY), DataPoint and the two chart types drawn (Column and Pie).
using System.Collections;
using System.Collections.ObjectModel;
using System.Globalization;

namespace System.Windows.Forms.DataVisualization.Charting
{
    /// <summary>How a series is drawn.</summary>
    public enum SeriesChartType
    {
        Column,
        Pie
    }

    /// <summary>A set of points drawn in one chart area and listed in one legend.</summary>
    public class Series : ChartNamedElement
    {
        private readonly DataPointCollection _points;
        private SeriesChartType _chartType = SeriesChartType.Column;
        private string _chartArea = string.Empty;
        private string _legend = string.Empty;

        public Series()
        {
            _points = new DataPointCollection(this);
        }

        public DataPointCollection Points
        {
            get { return _points; }
        }

        public SeriesChartType ChartType
        {
            get { return _chartType; }
            set { _chartType = value; Changed(); }
        }

        /// <summary>Name of the chart area the series is drawn in.</summary>
        public string ChartArea
        {
            get { return _chartArea; }
            set { _chartArea = value ?? string.Empty; Changed(); }
        }

        /// <summary>Name of the legend the series is listed in.</summary>
        public string Legend
        {
            get { return _legend; }
            set { _legend = value ?? string.Empty; Changed(); }
        }
    }

    /// <summary>One point: an X value or axis label and its Y values.</summary>
    public class DataPoint
    {
        private string _axisLabel = string.Empty;

        public DataPoint()
        {
            YValues = new double[] { 0 };
        }

        public double XValue { get; set; }

        public double[] YValues { get; set; }

        public string AxisLabel
        {
            get { return _axisLabel; }
            set { _axisLabel = value ?? string.Empty; }
        }

        /// <summary>The text shown for the point under its column, on its slice or in a legend.</summary>
        internal string LabelText
        {
            get { return _axisLabel.Length > 0 ? _axisLabel : XValue.ToString(CultureInfo.CurrentCulture); }
        }

        internal double Y
        {
            get { return YValues != null && YValues.Length > 0 ? YValues[0] : 0; }
        }

        internal void SetX(object xValue)
        {
            if (xValue == null || xValue is DBNull) return;
            if (xValue is string text)
            {
                AxisLabel = text;
                XValue = 0;
            }
            else if (xValue is DateTime date)
            {
                XValue = date.ToOADate();
                AxisLabel = date.ToShortDateString();
            }
            else
            {
                XValue = Convert.ToDouble(xValue, CultureInfo.InvariantCulture);
            }
        }

        internal static double ToY(object value)
        {
            if (value == null || value is DBNull) return 0;
            if (value is DateTime date) return date.ToOADate();
            return Convert.ToDouble(value, CultureInfo.InvariantCulture);
        }
    }

    /// <summary>The points of a series, in drawing order.</summary>
    public class DataPointCollection : Collection<DataPoint>
    {
        private readonly Series _series;

        internal DataPointCollection(Series series)
        {
            _series = series;
        }

        /// <summary>Adds a point with the given X value (a number, a date, or text that becomes its axis label) and Y values.</summary>
        public int AddXY(object xValue, params object[] yValue)
        {
            var point = new DataPoint();
            point.SetX(xValue);
            point.YValues = ToYValues(yValue);
            Add(point);
            return Count - 1;
        }

        /// <summary>Replaces the points by one per X value, taking each point's Y values from the same position in each Y list.</summary>
        public void DataBindXY(IEnumerable xValue, params IEnumerable[] yValues)
        {
            if (xValue == null) throw new ArgumentNullException("xValue");
            if (yValues == null || yValues.Length == 0) throw new ArgumentException("At least one list of Y values is needed.", "yValues");

            var ys = new ArrayList[yValues.Length];
            for (int i = 0; i < yValues.Length; i++)
            {
                if (yValues[i] == null) throw new ArgumentNullException("yValues");
                ys[i] = new ArrayList();
                foreach (object y in yValues[i]) ys[i].Add(y);
            }

            Clear();
            int index = 0;
            foreach (object x in xValue)
            {
                var point = new DataPoint();
                point.SetX(x);
                var values = new double[ys.Length];
                for (int i = 0; i < ys.Length; i++)
                {
                    if (index >= ys[i].Count) throw new ArgumentException("The Y value lists are shorter than the X values.", "yValues");
                    values[i] = DataPoint.ToY(ys[i][index]);
                }
                point.YValues = values;
                Add(point);
                index++;
            }
        }

        private static double[] ToYValues(object[] yValue)
        {
            if (yValue == null || yValue.Length == 0) return new double[] { 0 };
            var values = new double[yValue.Length];
            for (int i = 0; i < yValue.Length; i++) values[i] = DataPoint.ToY(yValue[i]);
            return values;
        }

        protected override void InsertItem(int index, DataPoint item)
        {
            if (item == null) throw new ArgumentNullException("item");
            base.InsertItem(index, item);
            _series.Changed();
        }

        protected override void SetItem(int index, DataPoint item)
        {
            if (item == null) throw new ArgumentNullException("item");
            base.SetItem(index, item);
            _series.Changed();
        }

        protected override void RemoveItem(int index)
        {
            base.RemoveItem(index);
            _series.Changed();
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            _series.Changed();
        }
    }
}
