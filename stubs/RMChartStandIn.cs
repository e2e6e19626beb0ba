// Stand-in for the RMChart ActiveX chart control, which cannot be had here. It keeps the regions
// that the program adds (caption, grid, data axis, label axis, line series), reads series values
// and labels from the delimited files it is given, draws a line chart of RMCWidth by RMCHeight,
// saves it as a JPEG (Draw2File) and prints it on the default printer, where there is one
// (Draw2Printer).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using RMChart;

namespace StandIns
{
    [Guid("93CED7EE-3DB0-4818-9E22-3A2C4E48B0F3")]
    public class RMChartStandIn : Control, _RMChartX
    {
        private readonly List<ChartRegion> regions = new List<ChartRegion>();
        private Bitmap picture;

        public RMChartStandIn()
        {
            RMCWidth = 600;
            RMCHeight = 400;
        }

        public int RMCWidth { get; set; }
        public int RMCHeight { get; set; }

        public void Reset()
        {
            regions.Clear();
        }

        public void AddRegion()
        {
            regions.Add(new ChartRegion());
        }

        public _clRegion get_RMCRegion(int nIndex)
        {
            return regions[nIndex - 1];
        }

        public void Draw(bool nFullDraw)
        {
            if (picture != null) picture.Dispose();
            picture = Render();
            Invalidate();
        }

        public void Draw2File(string sFileName)
        {
            using (Bitmap bitmap = Render())
            using (FileStream stream = File.Create(sFileName))
            {
                bitmap.Save(stream, ImageFormat.Jpeg);
            }
        }

        public void Draw2Printer()
        {
            using (Bitmap bitmap = Render())
            using (PrintDocument document = new PrintDocument())
            {
                if (!document.PrinterSettings.IsValid) return;
                document.DefaultPageSettings.Landscape = RMCWidth > RMCHeight;
                document.PrintPage += (sender, e) => e.Graphics.DrawImage(bitmap, e.MarginBounds.Location);
                document.Print();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            if (picture != null) e.Graphics.DrawImage(picture, 0, 0);
        }

        private Bitmap Render()
        {
            Bitmap bitmap = new Bitmap(Math.Max(1, RMCWidth), Math.Max(1, RMCHeight));
            using (Graphics g = Graphics.FromImage(bitmap))
            {
                g.Clear(Color.White);
                g.SmoothingMode = SmoothingMode.AntiAlias;
                foreach (ChartRegion region in regions)
                {
                    region.Draw(g, RMCWidth, RMCHeight);
                }
            }
            return bitmap;
        }

        internal static Color ToColor(RMC_Colors color, Color fallback)
        {
            return color == RMC_Colors.Default ? fallback : Color.FromArgb((int)color);
        }

        /// <summary>
        /// One field of the first lines of a delimited file, each trimmed: sLines2Read is how many
        /// lines (all when blank), sFields2Read the 1-based field.
        /// </summary>
        internal static List<string> ReadField(string sFileName, string sLines2Read, string sFields2Read, string sFieldDelimiter, bool nReverse)
        {
            int lines = sLines2Read.Trim() == "" ? int.MaxValue : (int)double.Parse(sLines2Read, CultureInfo.InvariantCulture);
            int field = sFields2Read.Trim() == "" ? 0 : int.Parse(sFields2Read, CultureInfo.InvariantCulture) - 1;
            List<string> result = new List<string>();
            foreach (string line in File.ReadLines(sFileName))
            {
                if (result.Count == lines) break;
                string[] fields = line.Split(new[] { sFieldDelimiter }, StringSplitOptions.None);
                if (line.Trim() != "" && field < fields.Length) result.Add(fields[field].Trim());
            }
            if (nReverse) result.Reverse();
            return result;
        }
    }

    internal class ChartRegion : _clRegion
    {
        private readonly List<DataAxis> dataAxes = new List<DataAxis>();
        private readonly List<LineSeries> lineSeries = new List<LineSeries>();
        private int left, top, width, height;

        public _clCaption Caption { get; private set; }
        public _clGrid Grid { get; private set; }
        public _clLax LabelAxis { get; private set; }

        public void SetProperties(int nLeft = 0, int nTop = 0, int nWidth = 0, int nHeight = 0, string sFooter = "", bool nShowBorder = false)
        {
            left = nLeft;
            top = nTop;
            width = nWidth;
            height = nHeight;
        }

        public void AddCaption()
        {
            Caption = new ChartCaption();
        }

        public void AddGrid()
        {
            Grid = new ChartGrid();
        }

        public void AddDataAxis()
        {
            dataAxes.Add(new DataAxis());
        }

        public _clDax DataAxis(int nIndex)
        {
            return dataAxes[nIndex - 1];
        }

        public void AddLabelAxis()
        {
            LabelAxis = new LabelAxis();
        }

        public void AddLineSeries()
        {
            lineSeries.Add(new LineSeries());
        }

        public _clLineChart LineSeries(int nIndex)
        {
            return lineSeries[nIndex - 1];
        }

        /// <summary>
        /// Caption on top, the data axis numbers on the left, the labels below, the series in the
        /// grid between them. A width or height of zero or less reaches to that far from the edge.
        /// </summary>
        internal void Draw(Graphics g, int chartWidth, int chartHeight)
        {
            Rectangle area = new Rectangle(left, top,
                width > 0 ? width : chartWidth + width - left,
                height > 0 ? height : chartHeight + height - top);
            int plotTop = area.Top + 10;
            ChartCaption caption = Caption as ChartCaption;
            if (caption != null) plotTop = caption.Draw(g, area) + 10;
            LabelAxis labels = LabelAxis as LabelAxis;
            DataAxis axis = dataAxes.Count > 0 ? dataAxes[0] : new DataAxis();
            Rectangle plot = Rectangle.FromLTRB(area.Left + 70, plotTop, area.Right - 20, area.Bottom - (labels != null ? 60 : 20));
            ChartGrid grid = Grid as ChartGrid;
            if (grid != null)
            {
                using (Brush back = new SolidBrush(RMChartStandIn.ToColor(grid.BackColor, Color.White)))
                {
                    g.FillRectangle(back, plot);
                }
            }
            axis.Draw(g, plot);
            int slots = labels != null ? labels.TickCount : 0;
            foreach (LineSeries series in lineSeries)
            {
                slots = Math.Max(slots, series.Values.Count);
            }
            if (labels != null) labels.Draw(g, plot, slots);
            g.DrawRectangle(Pens.Black, plot);
            foreach (LineSeries series in lineSeries)
            {
                series.Draw(g, plot, slots, axis);
            }
        }
    }

    internal class ChartCaption : _clCaption
    {
        private string text = "";
        private RMC_Colors backColor, textColor;
        private Font font = new Font(FontFamily.GenericSansSerif, 10f);

        public void SetProperties(string sCaption, RMC_Colors nBackColor = RMC_Colors.Default, RMC_Colors nTextColor = RMC_Colors.Default, int nFontSize = 0, bool nBold = false)
        {
            text = sCaption;
            backColor = nBackColor;
            textColor = nTextColor;
            font = new Font(FontFamily.GenericSansSerif, nFontSize > 0 ? nFontSize : 10f, nBold ? FontStyle.Bold : FontStyle.Regular);
        }

        /// <summary>Draws the caption across the top of the area and returns its bottom.</summary>
        internal int Draw(Graphics g, Rectangle area)
        {
            SizeF size = g.MeasureString(text, font);
            Rectangle band = new Rectangle(area.Left, area.Top, area.Width, (int)size.Height + 6);
            using (Brush back = new SolidBrush(RMChartStandIn.ToColor(backColor, Color.White)))
            using (Brush fore = new SolidBrush(RMChartStandIn.ToColor(textColor, Color.Black)))
            using (StringFormat centred = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
            {
                g.FillRectangle(back, band);
                g.DrawString(text, font, fore, band, centred);
            }
            return band.Bottom;
        }
    }

    internal class ChartGrid : _clGrid
    {
        public RMC_Colors BackColor { get; set; }

        public void SetProperties(RMC_Colors nBackColor = RMC_Colors.Default, bool nAsGradient = false, int nLeft = 0, int nTop = 0, int nWidth = 0, int nHeight = 0, GridBicolorMode nBicolor = GridBicolorMode.RMC_BICOLOR_NONE)
        {
            BackColor = nBackColor;
        }
    }

    internal class DataAxis : _clDax
    {
        internal double Min = 0, Max = 100;
        private int tickCount = 5, decimals, fontSize = 8;
        private string unit = "", text = "";
        private RMC_Colors textColor, lineColor;

        public void SetProperties(DAxisAlignment nAlignment = DAxisAlignment.RMC_DATAAXISLEFT, double nMinValue = 0.0, double nMaxValue = 0.0, int nTickCount = 0, int nFontSize = 0, RMC_Colors nTextColor = RMC_Colors.Default, RMC_Colors nLineColor = RMC_Colors.Default, AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, int nDecimalDigits = 0, string sAxisUnit = "", string sAxisText = "", string sAxisLabels = "", TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER)
        {
            Min = nMinValue;
            Max = nMaxValue;
            tickCount = nTickCount;
            fontSize = nFontSize > 0 ? nFontSize : 8;
            textColor = nTextColor;
            lineColor = nLineColor;
            decimals = nDecimalDigits;
            unit = sAxisUnit;
            text = sAxisText;
        }

        /// <summary>Numbers from Min to Max at tickCount marks, with grid lines, and the axis text above.</summary>
        internal void Draw(Graphics g, Rectangle plot)
        {
            using (Font font = new Font(FontFamily.GenericSansSerif, fontSize))
            using (Brush fore = new SolidBrush(RMChartStandIn.ToColor(textColor, Color.Black)))
            using (Pen line = new Pen(RMChartStandIn.ToColor(lineColor, Color.Black)))
            {
                int marks = Math.Max(2, tickCount);
                for (int i = 0; i < marks; i++)
                {
                    double value = Min + (Max - Min) * i / (marks - 1);
                    float y = plot.Bottom - plot.Height * i / (float)(marks - 1);
                    string label = value.ToString("F" + decimals, CultureInfo.InvariantCulture) + unit;
                    SizeF size = g.MeasureString(label, font);
                    g.DrawString(label, font, fore, plot.Left - size.Width - 4, y - size.Height / 2);
                    g.DrawLine(line, plot.Left, y, plot.Right, y);
                }
                g.DrawString(text, font, fore, plot.Left - 60, plot.Top - g.MeasureString(text, font).Height - 2);
            }
        }
    }

    internal class LabelAxis : _clLax
    {
        internal int TickCount;
        private int fontSize = 8;
        private RMC_Colors textColor;
        private string text = "";
        private List<string> labels = new List<string>();

        public void SetProperties(int nCount = 1, int nTickCount = 0, LAxisAlignment nAlignment = LAxisAlignment.RMC_LABELAXISLEFT, int nFontSize = 8, RMC_Colors nTextColor = RMC_Colors.Default, TextAlignment nTextAlignment = TextAlignment.RMC_TEXTCENTER, RMC_Colors nLineColor = RMC_Colors.Default, AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, string sAxisText = "")
        {
            TickCount = nTickCount;
            fontSize = nFontSize;
            textColor = nTextColor;
            text = sAxisText;
        }

        public int SetLabelFile(string sFileName, string sLines2Read = "", string sFields2Read = "", string sFieldDelimiter = ",", bool nReverse = false)
        {
            labels = RMChartStandIn.ReadField(sFileName, sLines2Read, sFields2Read, sFieldDelimiter, nReverse);
            return labels.Count;
        }

        /// <summary>The labels under their points, and the axis text centred below them.</summary>
        internal void Draw(Graphics g, Rectangle plot, int slots)
        {
            using (Font font = new Font(FontFamily.GenericSansSerif, fontSize))
            using (Brush fore = new SolidBrush(RMChartStandIn.ToColor(textColor, Color.Black)))
            using (StringFormat centred = new StringFormat { Alignment = StringAlignment.Center })
            {
                float widest = 0;
                foreach (string label in labels)
                {
                    widest = Math.Max(widest, g.MeasureString(label, font).Width + 6);
                }
                // Every step-th label, so that no two overlap.
                int step = Math.Max(1, (int)Math.Ceiling(widest * Math.Max(1, slots) / plot.Width));
                for (int i = 0; i < labels.Count; i += step)
                {
                    g.DrawString(labels[i], font, fore, LineSeries.X(plot, slots, i), plot.Bottom + 4, centred);
                }
                g.DrawString(text, font, fore, plot.Left + plot.Width / 2f, plot.Bottom + 22, centred);
            }
        }
    }

    internal class LineSeries : _clLineChart
    {
        internal List<double> Values = new List<double>();
        private LineSeriesType type = LineSeriesType.RMC_LINE;
        private SeriesLineStyles lineStyle;
        private SeriesSymbolStyles symbol;
        private RMC_Colors color;

        public void SetProperties(LineSeriesType nType = LineSeriesType.RMC_LINE, LineSeriesStyle nStyle = default(LineSeriesStyle), SeriesLineStyles nLineStyle = default(SeriesLineStyles), bool nIsLucent = false, RMC_Colors nColor = RMC_Colors.Default, SeriesSymbolStyles nSeriesSymbol = SeriesSymbolStyles.RMC_SYMBOL_NONE, int nWhichDataAxis = 1, ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF)
        {
            type = nType;
            lineStyle = nLineStyle;
            symbol = nSeriesSymbol;
            color = nColor;
        }

        public void SetDataValue(int nIndex, double nData)
        {
            while (Values.Count < nIndex) Values.Add(0);
            Values[nIndex - 1] = nData;
        }

        public int SetDataFile(string sFileName, string sLines2Read = "", string sFields2Read = "", string sFieldDelimiter = ",", bool nReverse = false)
        {
            Values = RMChartStandIn.ReadField(sFileName, sLines2Read, sFields2Read, sFieldDelimiter, nReverse)
                .ConvertAll(field => { double value; double.TryParse(field, NumberStyles.Float, CultureInfo.InvariantCulture, out value); return value; });
            return Values.Count;
        }

        /// <summary>The middle of the index-th of slots equal slots across the plot.</summary>
        internal static float X(Rectangle plot, int slots, int index)
        {
            return plot.Left + plot.Width * (index + 0.5f) / Math.Max(1, slots);
        }

        /// <summary>The values as a line (a curve for splines), with a cross at each point.</summary>
        internal void Draw(Graphics g, Rectangle plot, int slots, DataAxis axis)
        {
            if (Values.Count == 0) return;
            PointF[] points = new PointF[Values.Count];
            double span = axis.Max - axis.Min;
            for (int i = 0; i < points.Length; i++)
            {
                float fraction = span != 0 ? (float)((Values[i] - axis.Min) / span) : 0f;
                points[i] = new PointF(X(plot, slots, i), plot.Bottom - plot.Height * fraction);
            }
            using (Pen pen = new Pen(RMChartStandIn.ToColor(color, Color.Blue), 2))
            {
                if (lineStyle == SeriesLineStyles.RMC_LINE_DASH) pen.DashStyle = DashStyle.Dash;
                g.SetClip(plot);
                if (points.Length > 1 && type == LineSeriesType.RMC_LINE_SPLINE) g.DrawCurve(pen, points);
                else if (points.Length > 1) g.DrawLines(pen, points);
                pen.DashStyle = DashStyle.Solid;
                foreach (PointF point in points)
                {
                    if (symbol == SeriesSymbolStyles.RMC_SERIES_CROSS)
                    {
                        g.DrawLine(pen, point.X - 4, point.Y - 4, point.X + 4, point.Y + 4);
                        g.DrawLine(pen, point.X - 4, point.Y + 4, point.X + 4, point.Y - 4);
                    }
                }
                g.ResetClip();
            }
        }
    }
}
