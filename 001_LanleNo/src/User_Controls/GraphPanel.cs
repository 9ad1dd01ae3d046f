using System;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.User_Classes;

namespace LanleNo.User_Controls
{
    /// <summary>
    /// Draws a vehicle's charge or power curves on screen the way the feasibility report does,
    /// through GraphRender over the panel's client area.
    /// </summary>
    public class GraphPanel : Panel
    {
        private GraphRender render = null;
        private VehicleData vehicle = null;
        private grphShiftSchedule schedule = null;

        public GraphPanel()
        {
            this.DoubleBuffered = true;
            this.ResizeRedraw = true;
        }

        /// <summary>
        /// Calculates the curves of the vehicle over the schedule and repaints.
        /// </summary>
        public void DrawGraph(VehicleData VData, grphShiftSchedule ShiftSchedule)
        {
            vehicle = VData;
            schedule = ShiftSchedule;
            render = new GraphRender(0, 0, this.ClientSize.Width, this.ClientSize.Height);
            render.SetupGraph(VData, ShiftSchedule, VData.GraphType);
            this.Invalidate();
        }

        public void ClearGraph()
        {
            vehicle = null;
            render = null;
            this.Invalidate();
        }

        /// <summary>
        /// The graph is laid out for the panel's size, so a new size lays it out again.
        /// </summary>
        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            if (vehicle != null)
                DrawGraph(vehicle, schedule);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (render != null)
                render.PaintGraph(e.Graphics);
        }
    }
}
