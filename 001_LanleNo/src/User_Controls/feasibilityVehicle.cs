/*
 * Puts a header strip over a feasibilityVehicleSub panel and forwards the vehicle's load, save,
 * shift, battery list and graph calls to that panel. The ChargeGraph form is made here and given
 * to the panel's constructor, so the panel drives that one graph. Setting VehicleIndex reloads the
 * panel for that index. EnableTab marks the hosting tab page.
 */
using System;
using System.Windows.Forms;

namespace LanleNo.User_Controls
{
    /// <summary>
    /// The Equipment tab of the vehicle screen: the tab header over the vehicle entry panel, which
    /// holds the charge graph and drives the floating one.
    /// </summary>
    public class feasibilityVehicle : UserControl
    {
        public feasibilityTabBase Base;
        private feasibilityVehicleSub Sub;
        private Forms.ChargeGraph externalGraph;
        /// <summary>
        /// Stays -1 until VehicleIndex is set; a LoadFromData call before then passes -1 to the
        /// panel.
        /// </summary>
        private int vehicleIndex = -1;

        public feasibilityVehicle()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Base is added after Sub, so Base takes the top strip first when docking and Sub fills
        /// the rest.
        /// </summary>
        private void InitializeComponent()
        {
            this.externalGraph = new LanleNo.Forms.ChargeGraph();
            this.Base = new LanleNo.User_Controls.feasibilityTabBase();
            this.Sub = new LanleNo.User_Controls.feasibilityVehicleSub(this.externalGraph);
            this.SuspendLayout();
            // 
            // Base
            // 
            this.Base.BackColor = System.Drawing.Color.Transparent;
            this.Base.Dock = System.Windows.Forms.DockStyle.Top;
            this.Base.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Base.Location = new System.Drawing.Point(0, 0);
            this.Base.Name = "Base";
            this.Base.Size = new System.Drawing.Size(893, 48);
            this.Base.TabIndex = 1;
            // 
            // Sub
            // 
            this.Sub.Dock = System.Windows.Forms.DockStyle.Fill;
            this.Sub.Location = new System.Drawing.Point(0, 48);
            this.Sub.Name = "Sub";
            this.Sub.Size = new System.Drawing.Size(893, 530);
            this.Sub.TabIndex = 0;
            // 
            // feasibilityVehicle
            // 
            this.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.Controls.Add(this.Sub);
            this.Controls.Add(this.Base);
            this.Name = "feasibilityVehicle";
            this.Size = new System.Drawing.Size(893, 578);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Setting the index loads that vehicle of the contact.
        /// </summary>
        public int VehicleIndex
        {
            get { return vehicleIndex; }
            set
            {
                // Stored before LoadFromData, which reads the field.
                vehicleIndex = value;
                LoadFromData();
            }
        }

        public void LoadFromData()
        {
            Sub.LoadFromData(vehicleIndex);
        }

        public void SaveToData()
        {
            Sub.SaveToData();
        }

        public bool CustomShift
        {
            get { return Sub.CustomShift; }
            set { Sub.CustomShift = value; }
        }

        public void RefreshBatteryList()
        {
            Sub.RefreshBatteryList();
        }

        public void RefreshGraph()
        {
            Sub.RefreshGraph();
        }

        public void ShowGraph()
        {
            Sub.ShowGraph();
        }

        public void HideGraph()
        {
            Sub.HideGraph();
        }

        public bool ShowingGraph()
        {
            return Sub.ShowingGraph();
        }

        public bool ValidVehicle()
        {
            return Sub.ValidVehicle();
        }

        /// <summary>
        /// Shows on the tab whether the vehicle is in use, with the used / not used images of the
        /// tab strip's image list.
        /// </summary>
        public void EnableTab(bool InUse)
        {
            // Applies only when the control sits directly on a TabPage; otherwise the call does
            // nothing.
            TabPage page = this.Parent as TabPage;
            if (page != null)
                page.ImageIndex = InUse ? Proposal.IMAGE_TABUSED : Proposal.IMAGE_TABNOTUSED;
        }
    }
}
