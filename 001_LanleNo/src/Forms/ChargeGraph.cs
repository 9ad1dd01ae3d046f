/*
 * Hosts a chargeGraph control in a window of its own and exposes its length box, type box, power
 * check box and graph panel as public fields. The length box is refilled with 1, 5 and 7 day items
 * of this window's item type, the first selected. A close by the user is cancelled and becomes
 * either a hide or a call to the linked vehicle.
 */
using System;
using System.Windows.Forms;
using LanleNo.User_Controls;

namespace LanleNo.Forms
{
	/// <summary>
	/// The floating charge graph: a window holding the same graph as the Equipment tab. Closing
	/// it hides it and returns the vehicle to the graph on the tab.
	/// </summary>
	public class ChargeGraph : Form
	{
		/// <summary>
		/// The graph length items of this window.
		/// </summary>
		public class IntComboBoxItem : chargeGraph.IntComboBoxItem
		{
			public IntComboBoxItem(int data, string itemString) : base(data, itemString)
			{
			}
		}

		public ComboBox GraphLength;
		public ComboBox GraphType;
		public CheckBox chkPower;
		public GraphPanel PowerGraphPanel;
		private chargeGraph graph;
		private feasibilityVehicleSub vehicleLink = null;

		public ChargeGraph()
		{
			InitializeComponent();

			GraphLength = graph.GraphLength;
			GraphType = graph.GraphType;
			chkPower = graph.chkPower;
			PowerGraphPanel = graph.PowerGraphPanel;

			GraphLength.Items.Clear();
			GraphLength.Items.AddRange(new object[]
			{
				new IntComboBoxItem(1, "1 Day"),
				new IntComboBoxItem(5, "5 Days"),
				new IntComboBoxItem(7, "7 Days")
			});
			GraphLength.SelectedIndex = 0;
		}

		private void InitializeComponent()
		{
			this.graph = new LanleNo.User_Controls.chargeGraph();
			this.SuspendLayout();
			// 
			// graph
			// 
			this.graph.Dock = System.Windows.Forms.DockStyle.Fill;
			this.graph.Location = new System.Drawing.Point(0, 0);
			this.graph.Name = "graph";
			this.graph.Size = new System.Drawing.Size(640, 480);
			this.graph.TabIndex = 0;
			// 
			// ChargeGraph
			// 
			this.BackColor = System.Drawing.SystemColors.AppWorkspace;
			this.ClientSize = new System.Drawing.Size(640, 480);
			this.Controls.Add(this.graph);
			this.Name = "ChargeGraph";
			this.ShowInTaskbar = false;
			this.Text = "Charge Graph";
			this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.ChargeGraph_FormClosing);
			this.ResumeLayout(false);
		}

		public void SetLinkToVehicle(feasibilityVehicleSub vehicle)
		{
			vehicleLink = vehicle;
			graph.SetLinkToVehicle(vehicle);
		}

		private void ChargeGraph_FormClosing(object sender, FormClosingEventArgs e)
		{
			// Closes for any other reason, such as the application exiting, go ahead unchanged.
			if (e.CloseReason != CloseReason.UserClosing)
				return;
			e.Cancel = true;
			// With a vehicle linked, the window is left to the vehicle's DisableGraph.
			if (vehicleLink != null)
				vehicleLink.DisableGraph();
			else
				this.Hide();
		}
	}
}
