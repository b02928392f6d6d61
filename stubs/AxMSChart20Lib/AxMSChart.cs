// Stand-in for AxMSChart20Lib.AxMSChart, the ActiveX wrapper of the MSChart control: a plain
// Control (not an AxHost) with the members frmEmpChart sets. It paints the rows of ChartData,
// a label and a value each.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AxMSChart20Lib
{
    public class AxMSChart : Control, ISupportInitialize
    {
        object chartData;

        public object DataSource { get; set; }

        public AxHost.State OcxState { get; set; }

        public object ChartData
        {
            get { return chartData; }
            set { chartData = value; Invalidate(); }
        }

        public void BeginInit() { }

        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            object[,] rows = chartData as object[,];
            if (rows == null) return;
            using (Brush brush = new SolidBrush(ForeColor))
                for (int i = 0; i <= rows.GetUpperBound(0); i++)
                    e.Graphics.DrawString(rows[i, 0] + "  " + rows[i, 1], Font, brush, 4, 4 + i * (Font.Height + 2));
        }
    }
}
