// Stand-in for the optimal2dx COM component (Optimization2DX, a 2-D glass-cutting optimiser), which
// cannot be had here. It carries only the members that Optimizacao calls, and it really lays the demand
// pieces on the repository sheets, in guillotine stages: first-stage cuts make strips across the sheet
// (at constant x, or at constant y with FirstDirectionMultiStages 1), second-stage cuts make rows in a
// strip, third-stage cuts part the pieces side by side in a row and a fourth-stage cut trims a piece
// shorter than its row. NumberOfStages (levels - 1) limits the stages used; a strip of offcut left
// beside a piece is never narrower than MinimalWidthBreakage; BladeWidth is the kerf between pieces.
// A few piece orders (and RandomSeed-driven shuffles, more with a higher OptimizationLevel) are tried and
// the layout placing the most pieces on the fewest sheets is kept; sheets with a non-zero priority are
// used first. CutAllStripsFirst, MaximalCutLength, GenerateBasicCNC and Identification are kept but
// change nothing.
// Coordinates: (tx, ty) is the lower-left corner and (bx, by) the upper-right one, x along the sheet
// width given to SetRepositoryPiece, y along its height; a cut runs from (tx, ty) to (bx, by).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace optimal2dx
{
    public delegate void OnFinishEventHandler();
    public delegate void OnProgressEventHandler();

    public class Optimization2DX
    {
        private class Stock { public int Index, Width, Height, Tx, Ty, Bx, By, Id, Priority, Price; }
        private class Demand { public int Index, X, Y, Priority, Id, Extra; }
        private class Placed { public Demand D; public int Tx, Ty, Bx, By, Rotated; }
        private class Line { public int Tx, Ty, Bx, By, Level; }
        private class Rect { public int Tx, Ty, Bx, By; }
        private class Sheet
        {
            public Stock S;
            public List<Placed> Pieces = new List<Placed>();
            public List<Line> Cuts = new List<Line>();
            public List<Rect> Wastes = new List<Rect>();
            public StringBuilder Cnc = new StringBuilder();
        }

        private Stock[] _stock = new Stock[0];
        private Demand[] _demand = new Demand[0];
        private List<Sheet> _result = new List<Sheet>();

        public event OnFinishEventHandler OnFinish;
        public event OnProgressEventHandler OnProgress;

        public int CutAllStripsFirst { get; set; }
        public int NumberOfStages { get; set; }
        public int FirstDirectionMultiStages { get; set; }
        public int GenerateBasicCNC { get; set; }
        public int Identification { get; set; }
        public int MaximalCutLength { get; set; }
        public int MinimalWidthBreakage { get; set; }
        public int OptimizationLevel { get; set; }
        public int BladeWidth { get; set; }
        public int RandomSeed { get; set; }

        public int NumberOfRepositoryPieces
        {
            get { return _stock.Length; }
            set { _stock = new Stock[Math.Max(0, value)]; }
        }

        public int NumberOfDemandPieces
        {
            get { return _demand.Length; }
            set { _demand = new Demand[Math.Max(0, value)]; }
        }

        public int TotalNumberOfUtilizedRepositoryPieces { get { return _result.Count; } }
        public int TotalNumberOfUtilizedDemandPieces { get { return _result.Sum(s => s.Pieces.Count); } }

        public void SetRepositoryPiece(int index, int width, int height, int tx, int ty, int bx, int by, int id, int priority, int price)
        {
            _stock[index] = new Stock { Index = index, Width = width, Height = height, Tx = tx, Ty = ty, Bx = bx, By = by, Id = id, Priority = priority, Price = price };
        }

        public void GetRepositoryPiece(int index, ref int width, ref int height, ref int tx, ref int ty, ref int bx, ref int by, ref int id, ref int priority, ref int price)
        {
            Stock s = _stock[index];
            width = s.Width; height = s.Height; tx = s.Tx; ty = s.Ty; bx = s.Bx; by = s.By; id = s.Id; priority = s.Priority; price = s.Price;
        }

        public void SetDemandPiece(int index, int x, int y, int priority, int id, int extra)
        {
            _demand[index] = new Demand { Index = index, X = x, Y = y, Priority = priority, Id = id, Extra = extra };
        }

        public void GetUtilizedRepositoryPiece(int sheet, ref int repIndex, ref int repId)
        {
            Sheet s = _result[sheet];
            repIndex = s.S.Index; repId = s.S.Id;
        }

        // The share of the sheet's area covered by its pieces, as a percentage (0 to 100).
        public void SurfaceCovered(int sheet, ref double covered, ref int repIndex, ref int repId)
        {
            Sheet s = Use(sheet, ref repIndex, ref repId);
            double area = (double)s.S.Width * s.S.Height;
            covered = area <= 0 ? 0 : 100 * s.Pieces.Sum(p => (double)(p.Bx - p.Tx) * (p.By - p.Ty)) / area;
        }

        public void NumberOfCuttings(int sheet, ref int count, ref int repIndex, ref int repId)
        {
            count = Use(sheet, ref repIndex, ref repId).Cuts.Count;
        }

        public void GetCut(int sheet, int i, ref int tx, ref int ty, ref int bx, ref int by, ref int thickness, ref int repIndex, ref int repId)
        {
            Line c = Use(sheet, ref repIndex, ref repId).Cuts[i];
            tx = c.Tx; ty = c.Ty; bx = c.Bx; by = c.By; thickness = BladeWidth;
        }

        public void NumberOfUtilizedDemandPieces(int sheet, ref int count, ref int repIndex, ref int repId)
        {
            count = Use(sheet, ref repIndex, ref repId).Pieces.Count;
        }

        public void GetUtilizedDemandPiece(int sheet, int i, ref int tx, ref int ty, ref int bx, ref int by, ref int rotated,
                                           ref int repIndex, ref int demIndex, ref int repId, ref int demId)
        {
            Placed p = Use(sheet, ref repIndex, ref repId).Pieces[i];
            tx = p.Tx; ty = p.Ty; bx = p.Bx; by = p.By; rotated = p.Rotated; demIndex = p.D.Index; demId = p.D.Id;
        }

        public void NumberOfWastePieces(int sheet, ref int count, ref int repIndex, ref int repId)
        {
            count = Use(sheet, ref repIndex, ref repId).Wastes.Count;
        }

        public void GetWastePiece(int sheet, int i, ref int tx, ref int ty, ref int bx, ref int by, ref int repIndex, ref int repId)
        {
            Rect w = Use(sheet, ref repIndex, ref repId).Wastes[i];
            tx = w.Tx; ty = w.Ty; bx = w.Bx; by = w.By;
        }

        // The nested cut list of the sheet: "L<level>C<size>" for each strip (level 0), each row in a
        // strip (level 1), each piece across a row that is narrower than its strip (level 2) and each
        // trim of a piece shorter than its row (level 3).
        public void BasicCNC(int sheet, ref string cnc, ref int repIndex, ref int repId)
        {
            cnc = Use(sheet, ref repIndex, ref repId).Cnc.ToString();
        }

        public void BasicCNCNumberOfCuts(int sheet, ref int count, ref int repIndex, ref int repId)
        {
            count = Use(sheet, ref repIndex, ref repId).Cuts.Count;
        }

        // An index past the last cut gives an empty cut (all zero), as the callers read one past it.
        public void BasicCNCGetCut(int sheet, int i, ref int tx, ref int ty, ref int bx, ref int by, ref int thickness,
                                   ref int level, ref int cavityType, ref int repIndex, ref int repId)
        {
            List<Line> cuts = Use(sheet, ref repIndex, ref repId).Cuts;
            Line c = i >= 0 && i < cuts.Count ? cuts[i] : new Line();
            tx = c.Tx; ty = c.Ty; bx = c.Bx; by = c.By; level = c.Level; cavityType = 0;
            thickness = i >= 0 && i < cuts.Count ? BladeWidth : 0;
        }

        private Sheet Use(int sheet, ref int repIndex, ref int repId)
        {
            Sheet s = _result[sheet];
            repIndex = s.S.Index; repId = s.S.Id;
            return s;
        }

        public void StartMultiStages()
        {
            List<Demand> demands = _demand.Where(d => d != null && d.X > 0 && d.Y > 0).ToList();
            // Sheets marked as priority are used first, then the others in the order given.
            List<Stock> stock = _stock.Where(s => s != null && s.Width > 0 && s.Height > 0)
                                      .OrderBy(s => s.Priority != 0 ? 0 : 1).ThenBy(s => s.Index).ToList();

            var orders = new List<List<Demand>>
            {
                demands.OrderByDescending(d => d.Priority).ThenByDescending(d => Math.Max(d.X, d.Y)).ThenByDescending(d => Math.Min(d.X, d.Y)).ToList(),
                demands.OrderByDescending(d => d.Priority).ThenByDescending(d => (long)d.X * d.Y).ToList(),
                demands.OrderByDescending(d => d.Priority).ThenByDescending(d => Math.Min(d.X, d.Y)).ThenByDescending(d => Math.Max(d.X, d.Y)).ToList(),
            };
            var rnd = new Random(RandomSeed);
            for (int t = 0; t < Math.Max(0, OptimizationLevel) / 50; t++)
                orders.Add(demands.OrderByDescending(d => d.Priority).ThenBy(d => rnd.Next()).ToList());

            List<Sheet> best = null;
            foreach (List<Demand> order in orders)
            {
                foreach (bool longSideAcross in new[] { true, false })
                {
                    List<Sheet> layout = Lay(stock, order, longSideAcross);
                    if (best == null || Better(layout, best)) best = layout;
                    OnProgress?.Invoke();
                }
            }
            _result = best ?? new List<Sheet>();
            OnFinish?.Invoke();
        }

        // More pieces placed wins, then fewer sheets, then less area of sheet used.
        private static bool Better(List<Sheet> a, List<Sheet> b)
        {
            int pa = a.Sum(s => s.Pieces.Count), pb = b.Sum(s => s.Pieces.Count);
            if (pa != pb) return pa > pb;
            if (a.Count != b.Count) return a.Count < b.Count;
            return a.Sum(s => (long)s.S.Width * s.S.Height) < b.Sum(s => (long)s.S.Width * s.S.Height);
        }

        private List<Sheet> Lay(List<Stock> stock, List<Demand> order, bool longSideAcross)
        {
            var left = new List<Demand>(order);
            var sheets = new List<Sheet>();
            foreach (Stock s in stock)
            {
                if (left.Count == 0) break;
                Sheet sh = LaySheet(s, left, longSideAcross);
                if (sh.Pieces.Count > 0) sheets.Add(sh);
            }
            return sheets;
        }

        // Lays pieces from 'left' on one sheet (removing those placed). The work is done in a frame
        // where strips run along 'u' (first-stage cuts at constant u); with FirstDirectionMultiStages 1
        // the frame is the sheet turned a quarter, and every result is turned back.
        private Sheet LaySheet(Stock s, List<Demand> left, bool longSideAcross)
        {
            bool turned = FirstDirectionMultiStages == 1;
            int U = turned ? s.Height : s.Width, V = turned ? s.Width : s.Height;
            int kerf = Math.Max(0, BladeWidth);
            bool trims = NumberOfStages <= 0 || NumberOfStages >= 2, deepTrims = NumberOfStages <= 0 || NumberOfStages >= 3;
            var sh = new Sheet { S = s };

            Action<int, int, int, int, int> cut = (u1, v1, u2, v2, level) =>
                sh.Cuts.Add(turned ? new Line { Tx = v1, Ty = u1, Bx = v2, By = u2, Level = level }
                                   : new Line { Tx = u1, Ty = v1, Bx = u2, By = v2, Level = level });
            Action<int, int, int, int> waste = (u1, v1, u2, v2) =>
            {
                if (u2 > u1 && v2 > v1)
                    sh.Wastes.Add(turned ? new Rect { Tx = v1, Ty = u1, Bx = v2, By = u2 } : new Rect { Tx = u1, Ty = v1, Bx = u2, By = v2 });
            };

            int u = 0;
            while (left.Count > 0 && u < U)
            {
                // The strip takes the first piece that fits; its side across the strip sets the strip width.
                int stripW = 0;
                foreach (Demand d in left)
                {
                    int a = longSideAcross ? Math.Max(d.X, d.Y) : Math.Min(d.X, d.Y), b = d.X + d.Y - a;
                    if (a <= U - u && b <= V) { stripW = a; break; }
                    if (b <= U - u && a <= V) { stripW = b; break; }
                }
                if (stripW == 0) break;

                sh.Cnc.Append("L0C").Append(stripW);
                int v = 0;
                while (true)
                {
                    // A row starts with the widest piece that fits what is left of the strip; with trims,
                    // more pieces follow it across the row (shorter ones only when a further trim is allowed).
                    Demand d = Pick(left, stripW, V - v, 0, trims, out int pw, out int ph);
                    if (d == null) break;
                    sh.Cnc.Append("L1C").Append(ph);
                    int x = 0, h = ph;
                    while (d != null)
                    {
                        if (x > 0) { cut(u + x, v, u + x, v + ph, 2); x += kerf; }
                        left.Remove(d);
                        var p = new Placed { D = d };
                        if (turned) { p.Tx = v; p.Ty = u + x; p.Bx = v + h; p.By = u + x + pw; }
                        else { p.Tx = u + x; p.Ty = v; p.Bx = u + x + pw; p.By = v + h; }
                        p.Rotated = (p.Bx - p.Tx) != d.X && d.X != d.Y ? 1 : 0;
                        sh.Pieces.Add(p);
                        if (pw < stripW) sh.Cnc.Append("L2C").Append(pw);
                        if (h < ph)
                        {
                            cut(u + x, v + h, u + x + pw, v + h, 3);
                            waste(u + x, v + h + kerf, u + x + pw, v + ph);
                            sh.Cnc.Append("L3C").Append(h);
                        }
                        x += pw;
                        d = trims ? Pick(left, stripW - x - kerf, ph, ph, deepTrims, out pw, out h) : null;
                    }
                    if (x < stripW)
                    {
                        cut(u + x, v, u + x, v + ph, 2);
                        waste(u + x + kerf, v, u + stripW, v + ph);
                    }
                    v += ph;
                    if (v < V) cut(u, v, u + stripW, v, 1);
                    v += kerf;
                }
                waste(u, v, u + stripW, V);
                u += stripW;
                if (u < U) cut(u, 0, u, V, 0);
                u += kerf;
            }
            waste(u, 0, U, V);
            return sh;
        }

        // The first piece (in order) with a side that fits across 'width' and the other along 'length'
        // (exactly 'height' when given and no trim is allowed), leaving on each side either nothing
        // or at least MinimalWidthBreakage; of its two ways round, the one filling more width.
        private Demand Pick(List<Demand> left, int width, int length, int height, bool trims, out int w, out int h)
        {
            w = h = 0;
            foreach (Demand d in left)
            {
                Demand pick = null;
                foreach (int[] o in new[] { new[] { d.X, d.Y }, new[] { d.Y, d.X } })
                {
                    int restW = width - o[0], restH = height > 0 ? height - o[1] : 0;
                    if (o[0] > width || o[1] > length) continue;
                    if (restW > 0 && (!trims && height == 0 || restW < MinimalWidthBreakage)) continue;
                    if (restH > 0 && (!trims || restH < MinimalWidthBreakage)) continue;
                    if (pick == null || o[0] > w) { pick = d; w = o[0]; h = o[1]; }
                }
                if (pick != null) return pick;
            }
            return null;
        }
    }
}
