/*
 * Shows graph length and type choices, a report option and a GraphPanel, and passes each change to
 * the linked feasibilityVehicleSub. Until SetLinkToVehicle is called, the change handlers do
 * nothing, so the choices the constructor makes reach no vehicle. A length change only asks the
 * vehicle to refresh. The chosen day count stays in the public GraphLength box, in the selected
 * IntComboBoxItem's Data.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.User_Classes;

namespace LanleNo.User_Controls
{
    /// <summary>
    /// The charge graph of the Equipment tab: graph length and type choices, the power graph
    /// report option and the graph itself. Changes go to the linked vehicle, which redraws.
    /// </summary>
    public class chargeGraph : UserControl
    {
        /// <summary>
        /// Data holds the number of days, while the list shows ItemString, e.g. "5 Days".
        /// </summary>
        public class IntComboBoxItem
        {
            public int Data;
            public string ItemString;
            public override string ToString()
            {
                return this.ItemString;
            }

            public IntComboBoxItem(int data, string itemString)
            {
                this.Data = data;
                this.ItemString = itemString;
            }
        }

        public ComboBox GraphLength;
        public ComboBox GraphType;
        public CheckBox chkPower;
        public GraphPanel PowerGraphPanel;
        private Label lblLength;
        private Label lblType;
        private feasibilityVehicleSub vehicleLink = null;

        public chargeGraph()
        {
            InitializeComponent();
            // The list order matches the GRAPHTYPE enum, which the vehicle casts the index to.
            this.GraphType.Items.AddRange(new object[] { VehicleData.GRAPHTYPE.Charge.ToString(), VehicleData.GRAPHTYPE.Power.ToString() });
            // Setting SelectedIndex raises SelectedIndexChanged here, but vehicleLink is still
            // null, so nothing is forwarded.
            this.GraphType.SelectedIndex = 0;
            // The items are IntComboBoxItem objects, so SelectedItem carries the day count in
            // Data, while the list shows ItemString through ToString.
            this.GraphLength.Items.AddRange(new object[]
            {
                new IntComboBoxItem(1, "1 Day"),
                new IntComboBoxItem(5, "5 Days"),
                new IntComboBoxItem(7, "7 Days")
            });
            this.GraphLength.SelectedIndex = 0;
        }

        private void InitializeComponent()
        {
            this.lblLength = new System.Windows.Forms.Label();
            this.GraphLength = new System.Windows.Forms.ComboBox();
            this.lblType = new System.Windows.Forms.Label();
            this.GraphType = new System.Windows.Forms.ComboBox();
            this.chkPower = new System.Windows.Forms.CheckBox();
            this.PowerGraphPanel = new LanleNo.User_Controls.GraphPanel();
            this.SuspendLayout();
            // 
            // lblLength
            // 
            this.lblLength.BackColor = System.Drawing.Color.Transparent;
            this.lblLength.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLength.ForeColor = System.Drawing.Color.White;
            this.lblLength.Location = new System.Drawing.Point(4, 7);
            this.lblLength.Name = "lblLength";
            this.lblLength.Size = new System.Drawing.Size(52, 16);
            this.lblLength.TabIndex = 0;
            this.lblLength.Text = "Length:";
            // 
            // GraphLength
            // 
            this.GraphLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.GraphLength.Location = new System.Drawing.Point(58, 4);
            this.GraphLength.Name = "GraphLength";
            this.GraphLength.Size = new System.Drawing.Size(72, 21);
            this.GraphLength.TabIndex = 1;
            this.GraphLength.SelectedIndexChanged += new System.EventHandler(this.GraphLength_SelectedIndexChanged);
            // 
            // lblType
            // 
            this.lblType.BackColor = System.Drawing.Color.Transparent;
            this.lblType.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblType.ForeColor = System.Drawing.Color.White;
            this.lblType.Location = new System.Drawing.Point(140, 7);
            this.lblType.Name = "lblType";
            this.lblType.Size = new System.Drawing.Size(40, 16);
            this.lblType.TabIndex = 2;
            this.lblType.Text = "Type:";
            // 
            // GraphType
            // 
            this.GraphType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.GraphType.Location = new System.Drawing.Point(182, 4);
            this.GraphType.Name = "GraphType";
            this.GraphType.Size = new System.Drawing.Size(72, 21);
            this.GraphType.TabIndex = 3;
            this.GraphType.SelectedIndexChanged += new System.EventHandler(this.GraphType_SelectedIndexChanged);
            // 
            // chkPower
            // 
            this.chkPower.BackColor = System.Drawing.Color.Transparent;
            this.chkPower.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkPower.ForeColor = System.Drawing.Color.White;
            this.chkPower.Location = new System.Drawing.Point(266, 4);
            this.chkPower.Name = "chkPower";
            this.chkPower.Size = new System.Drawing.Size(220, 20);
            this.chkPower.TabIndex = 4;
            this.chkPower.Text = "Power Graph in Reports";
            this.chkPower.CheckedChanged += new System.EventHandler(this.chkPower_CheckedChanged);
            // 
            // PowerGraphPanel
            // 
            this.PowerGraphPanel.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.PowerGraphPanel.BackColor = System.Drawing.Color.White;
            this.PowerGraphPanel.Location = new System.Drawing.Point(0, 30);
            this.PowerGraphPanel.Name = "PowerGraphPanel";
            this.PowerGraphPanel.Size = new System.Drawing.Size(522, 487);
            this.PowerGraphPanel.TabIndex = 5;
            // 
            // chargeGraph
            // 
            this.Controls.Add(this.PowerGraphPanel);
            this.Controls.Add(this.chkPower);
            this.Controls.Add(this.GraphType);
            this.Controls.Add(this.lblType);
            this.Controls.Add(this.GraphLength);
            this.Controls.Add(this.lblLength);
            this.Name = "chargeGraph";
            this.Size = new System.Drawing.Size(522, 517);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Passing null unlinks, after which the three handlers below do nothing again.
        /// </summary>
        public void SetLinkToVehicle(feasibilityVehicleSub vehicle)
        {
            vehicleLink = vehicle;
        }

        /// <summary>
        /// No value is passed; the refresh has to read the length from GraphLength itself.
        /// </summary>
        private void GraphLength_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (vehicleLink != null)
                vehicleLink.RefreshGraph();
        }

        /// <summary>
        /// The index is cast straight to the enum, so it is only right while the items keep the
        /// order the constructor added them in.
        /// </summary>
        private void GraphType_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (vehicleLink != null)
                vehicleLink.UpdateGraphType((VehicleData.GRAPHTYPE)GraphType.SelectedIndex);
        }

        private void chkPower_CheckedChanged(object sender, EventArgs e)
        {
            if (vehicleLink != null)
                vehicleLink.UpdatePowerInReports(chkPower.Checked);
        }
    }
}
