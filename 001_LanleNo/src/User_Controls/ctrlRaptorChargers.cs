/*
 * Lists the charger names of a PritatorModels set in a checked list, keeping only models that pass
 * an input voltage filter and an output voltage filter. Setting Models or either filter rebuilds
 * the list through FillList. The fillingList flag marks changes the code makes itself, so
 * ItemCheck reports only user clicks. ChargerChanged also fires for checked models that a rebuild
 * hides.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using LanleNo.PritatorChargers;

namespace LanleNo.User_Controls
{
    /// <summary>
    /// Names the charger whose simulation is switched on (simulate true) or off.
    /// </summary>
    public class SimulateChargerArgs : EventArgs
    {
        public string charger;
        public bool simulate;

        public SimulateChargerArgs(string Charger, bool Simulate)
        {
            charger = Charger;
            simulate = Simulate;
        }
    }

    /// <summary>
    /// Lists the charger models that match the input and output voltage filters; checking one
    /// simulates it on the charge graph.
    /// </summary>
    public class ctrlRaptorChargers : UserControl
    {
        public delegate void ChargerSimulationHandler(object sender, SimulateChargerArgs e);
        /// <summary>
        /// Raised with simulate true when a model is checked and false when it is unchecked or
        /// filtered out of the list.
        /// </summary>
        public event ChargerSimulationHandler ChargerChanged;

        private PritatorModels models = null;
        /// <summary>
        /// -1 turns the filter off; any other value must equal a model's InputV.
        /// </summary>
        private int inputVoltage = -1;
        /// <summary>
        /// -1 turns the filter off; otherwise a model stays only if MaxAmps for this voltage is not
        /// negative.
        /// </summary>
        private int outputVoltage = -1;
        /// <summary>
        /// True while the code itself adds or checks items, so lstChargers_ItemCheck does not treat
        /// those changes as user choices.
        /// </summary>
        private bool fillingList = false;
        private Label lblChargers;
        private CheckedListBox lstChargers;

        public ctrlRaptorChargers()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.lblChargers = new System.Windows.Forms.Label();
            this.lstChargers = new System.Windows.Forms.CheckedListBox();
            this.SuspendLayout();
            // 
            // lblChargers
            // 
            this.lblChargers.BackColor = System.Drawing.Color.Transparent;
            this.lblChargers.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblChargers.ForeColor = System.Drawing.Color.White;
            this.lblChargers.Location = new System.Drawing.Point(0, 0);
            this.lblChargers.Name = "lblChargers";
            this.lblChargers.Size = new System.Drawing.Size(160, 16);
            this.lblChargers.TabIndex = 0;
            this.lblChargers.Text = "Fast Chargers:";
            // 
            // lstChargers
            // 
            this.lstChargers.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lstChargers.CheckOnClick = true;
            this.lstChargers.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lstChargers.ForeColor = System.Drawing.Color.Black;
            this.lstChargers.IntegralHeight = false;
            this.lstChargers.Location = new System.Drawing.Point(0, 18);
            this.lstChargers.MultiColumn = true;
            this.lstChargers.ColumnWidth = 105;
            this.lstChargers.Name = "lstChargers";
            this.lstChargers.Size = new System.Drawing.Size(321, 119);
            this.lstChargers.TabIndex = 1;
            this.lstChargers.ItemCheck += new System.Windows.Forms.ItemCheckEventHandler(this.lstChargers_ItemCheck);
            // 
            // ctrlRaptorChargers
            // 
            this.Controls.Add(this.lstChargers);
            this.Controls.Add(this.lblChargers);
            this.Name = "ctrlRaptorChargers";
            this.Size = new System.Drawing.Size(321, 137);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// The property is write-only, and setting it rebuilds the list. With null, the list ends
        /// empty and every checked model is reported as dropped.
        /// </summary>
        public PritatorModels Models
        {
            set
            {
                models = value;
                FillList();
            }
        }

        /// <summary>
        /// -1 lists the models of every input voltage.
        /// </summary>
        public void FilterByInputVoltage(int voltage)
        {
            inputVoltage = voltage;
            FillList();
        }

        /// <summary>
        /// -1 lists the models of every output voltage.
        /// </summary>
        public void FilterByOutputVoltage(int voltage)
        {
            outputVoltage = voltage;
            FillList();
        }

        /// <summary>
        /// Checks the listed chargers that the vehicle simulates, without raising ChargerChanged.
        /// </summary>
        public List<string> Simulated
        {
            set
            {
                fillingList = true;
                // value must not be null, since Contains is called on it. Names in value that have
                // no list item are ignored, and listed names missing from value are unchecked.
                for (int i = 0; i < lstChargers.Items.Count; i++)
                    lstChargers.SetItemChecked(i, value.Contains((string)lstChargers.Items[i]));
                fillingList = false;
            }
        }

        /// <summary>
        /// Checked models that still pass the filters stay checked; a checked model that the
        /// filters now hide is reported as no longer simulated.
        /// </summary>
        private void FillList()
        {
            // The names are copied before Items.Clear, which also empties CheckedItems.
            List<string> dropped = new List<string>();
            foreach (string name in lstChargers.CheckedItems)
                dropped.Add(name);

            fillingList = true;
            lstChargers.Items.Clear();
            if (models != null)
            {
                foreach (ChargerDefinition charger in models.Chargers)
                {
                    if (inputVoltage != -1 && charger.InputV != inputVoltage)
                        continue;
                    if (outputVoltage != -1 && charger.MaxAmps(outputVoltage) < 0)
                        continue;
                    // Remove returns true only for a name that was checked before the rebuild.
                    // That restores its check and takes it off the dropped list.
                    bool isChecked = dropped.Remove(charger.Name);
                    lstChargers.Items.Add(charger.Name, isChecked);
                }
            }
            // The flag is cleared before the events below, so handlers see the list already
            // rebuilt.
            fillingList = false;

            // What is left was checked but is no longer listed. For example, with "A" and "B"
            // checked and "B" now filtered out, "A" comes back checked and ChargerChanged fires
            // once with ("B", false).
            foreach (string name in dropped)
                OnChargerChanged(name, false);
        }

        /// <summary>
        /// ItemCheck fires before the state changes, so e.NewValue, not CheckedItems, gives the new
        /// state.
        /// </summary>
        private void lstChargers_ItemCheck(object sender, ItemCheckEventArgs e)
        {
            if (!fillingList)
                OnChargerChanged((string)lstChargers.Items[e.Index], e.NewValue == CheckState.Checked);
        }

        /// <summary>
        /// With no handler attached, the change is not reported anywhere.
        /// </summary>
        private void OnChargerChanged(string charger, bool simulate)
        {
            if (ChargerChanged != null)
                ChargerChanged(this, new SimulateChargerArgs(charger, simulate));
        }
    }
}
