/*
 * Shows one grid row per vehicle of the current contact's feasibility data and writes grid edits
 * back into that data. LoadFromData reads the feasibility and proposal objects from the main form
 * and fills each row through LoadGridLine; it runs on Load, on Enter and whenever visibility
 * changes. Edits flow back two ways: AfterEdit updates the single vehicle field tied to the edited
 * column, while CellChanged and the grid's Leave call SaveToData to copy every row. The
 * loadingControl flag is set while the grid is being filled, so those cell writes are not saved
 * back mid-load. ValidateEdit checks battery entries before AfterEdit sees them.
 */
#region

using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using LanleNo.User_Classes;
using LanleNo.XML;
using XMLData;

#endregion

namespace LanleNo.User_Controls
{
    public class Proposal : UserControl
    {
        public const int IMAGE_TABNOTUSED = 1;
        public const int IMAGE_TABUSED = 0;
        /// <summary>
        /// Return-link images: previousUp is shown normally and previousDown while the pointer is
        /// over pbReturn. Both are loaded once in the constructor.
        /// </summary>
        private readonly Image previousDown;

        private readonly Image previousUp;
        private RentaLiaModelData feasibilityData = null;
        private PictureBox pictureBox2;
        private C1.Win.C1FlexGrid.C1FlexGrid PropGrid;
        private PictureBox pictureBox1;
        private PictureBox pbReturn;
        private Label lblRec;
        private RentaLiaProposal proposalData = null;
        private int volt = 0;
        /// <summary>
        /// True while Proposal_Load or LoadFromData is writing cells. CellChanged checks it so that
        /// programmatic fills do not trigger SaveToData.
        /// </summary>
        private bool loadingControl = false;

        public decimal emp = 0;

        public decimal annual = 0;

        public decimal total = 0;

        private proposalTabBase Base = null;

        /// <summary>
        ///     Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public Proposal()
        {
            // This call is required by the Windows.Forms Designer.
            InitializeComponent();
            // Bitmap(Type, string) reads these from resources embedded in the assembly under this
            // type's namespace, so the files must stay embedded there.
            previousUp = new Bitmap(GetType(), "linkReturn.bmp");
            previousDown = new Bitmap(GetType(), "linkReturnRollover.bmp");
        }

        /// <summary>
        ///     Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary>
        ///     Required method for Designer support - do not modify
        ///     the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Proposal));
            this.pictureBox2 = new System.Windows.Forms.PictureBox();
            this.PropGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.pbReturn = new System.Windows.Forms.PictureBox();
            this.lblRec = new System.Windows.Forms.Label();
            this.Base = new LanleNo.User_Controls.proposalTabBase();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PropGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).BeginInit();
            this.SuspendLayout();
            // 
            // pictureBox2
            // 
            this.pictureBox2.BackgroundImage = global::LanleNo.Properties.Resources.PowerViewProgramBanner;
            this.pictureBox2.Location = new System.Drawing.Point(20, 0);
            this.pictureBox2.Name = "pictureBox2";
            this.pictureBox2.Size = new System.Drawing.Size(837, 111);
            this.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox2.TabIndex = 46;
            this.pictureBox2.TabStop = false;
            // 
            // PropGrid
            // 
            this.PropGrid.BackColor = System.Drawing.Color.Gray;
            this.PropGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None;
            this.PropGrid.ColumnInfo = resources.GetString("PropGrid.ColumnInfo");
            this.PropGrid.ExtendLastCol = true;
            this.PropGrid.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
            this.PropGrid.ForeColor = System.Drawing.Color.White;
            this.PropGrid.Location = new System.Drawing.Point(0, 160);
            this.PropGrid.Name = "PropGrid";
            this.PropGrid.Rows.Count = 9;
            this.PropGrid.Rows.DefaultSize = 19;
            this.PropGrid.Rows.MinSize = 24;
            this.PropGrid.ScrollBars = System.Windows.Forms.ScrollBars.None;
            this.PropGrid.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None;
            this.PropGrid.Size = new System.Drawing.Size(856, 235);
            this.PropGrid.StyleInfo = resources.GetString("PropGrid.StyleInfo");
            this.PropGrid.TabIndex = 52;
            this.PropGrid.AfterEdit += new C1.Win.C1FlexGrid.RowColEventHandler(this.PropGrid_AfterEdit);
            this.PropGrid.LeaveEdit += new C1.Win.C1FlexGrid.RowColEventHandler(this.PropGrid_LeaveEdit);
            this.PropGrid.ValidateEdit += new C1.Win.C1FlexGrid.ValidateEditEventHandler(this.PropGrid_ValidateEdit);
            this.PropGrid.CellChanged += new C1.Win.C1FlexGrid.RowColEventHandler(this.PropGrid_CellChanged);
            this.PropGrid.VisibleChanged += new System.EventHandler(this.PropGrid_VisibleChanged);
            this.PropGrid.Click += new System.EventHandler(this.PropGrid_Click);
            this.PropGrid.Leave += new System.EventHandler(this.PropGrid_Leave);
            // 
            // pictureBox1
            // 
            this.pictureBox1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pictureBox1.BackColor = System.Drawing.Color.White;
            this.pictureBox1.Location = new System.Drawing.Point(0, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(856, 111);
            this.pictureBox1.TabIndex = 57;
            this.pictureBox1.TabStop = false;
            // 
            // pbReturn
            // 
            this.pbReturn.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.pbReturn.Image = ((System.Drawing.Image)(resources.GetObject("pbReturn.Image")));
            this.pbReturn.Location = new System.Drawing.Point(657, 52);
            this.pbReturn.Name = "pbReturn";
            this.pbReturn.Size = new System.Drawing.Size(150, 34);
            this.pbReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pbReturn.TabIndex = 60;
            this.pbReturn.TabStop = false;
            this.pbReturn.Click += new System.EventHandler(this.pbReturn_Click);
            this.pbReturn.MouseEnter += new System.EventHandler(this.pbReturn_MouseEnter);
            this.pbReturn.MouseLeave += new System.EventHandler(this.pbReturn_MouseLeave);
            // 
            // lblRec
            // 
            this.lblRec.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblRec.AutoSize = true;
            this.lblRec.BackColor = System.Drawing.Color.White;
            this.lblRec.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRec.Location = new System.Drawing.Point(619, 16);
            this.lblRec.Name = "lblRec";
            this.lblRec.Size = new System.Drawing.Size(217, 29);
            this.lblRec.TabIndex = 62;
            this.lblRec.Text = "Recommendation";
            // 
            // Base
            // 
            this.Base.BackColor = System.Drawing.Color.Transparent;
            this.Base.Location = new System.Drawing.Point(0, 112);
            this.Base.Name = "Base";
            this.Base.Size = new System.Drawing.Size(904, 48);
            this.Base.TabIndex = 61;
            // 
            // Proposal
            // 
            this.BackColor = System.Drawing.SystemColors.AppWorkspace;
            this.Controls.Add(this.lblRec);
            this.Controls.Add(this.pbReturn);
            this.Controls.Add(this.PropGrid);
            this.Controls.Add(this.pictureBox2);
            this.Controls.Add(this.pictureBox1);
            this.Controls.Add(this.Base);
            this.Name = "Proposal";
            this.Size = new System.Drawing.Size(856, 608);
            this.Tag = "";
            this.Load += new System.EventHandler(this.Proposal_Load);
            this.VisibleChanged += new System.EventHandler(this.Proposal_VisibleChanged);
            this.Enter += new System.EventHandler(this.Proposal_Enter);
            this.Leave += new System.EventHandler(this.Proposal_Leave);
            this.Resize += new System.EventHandler(this.Proposal_Resize);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PropGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        private void Proposal_Load(object sender, EventArgs e)
        {
            loadingControl = true;
            // This count is replaced by LoadFromData, which sizes the grid to MAXVEHICLES plus a
            // header row.
            PropGrid.Rows.Count = 12;
            VehicleData vd = new VehicleData();
            PropGrid.Cols[4].ComboList = "";
            // Builds the charger dropdown from the chargers MainForm holds at load time, as names
            // joined by '|' with a trailing separator.
            foreach (PritatorChargers.ChargerDefinition ch in MainForm.Chargers.Chargers)
            {
                PropGrid.Cols[4].ComboList += ch.Name + "|";
            }
            // Column 5 offers the two data types at indexes 0 and 1.
            PropGrid.Cols[5].ComboList = vd.DataTypeIdx(0) + "|" + vd.DataTypeIdx(1);
            LoadFromData();
            loadingControl = false;
        }
        #endregion

        public void LoadFromData()
        {
            loadingControl = true;
            MainForm mf = MainForm.getMainForm();
            feasibilityData = mf.contact.feasibility;
            proposalData = mf.contact.proposal;
            // Row 0 is the header, so vehicle index vdx lives in row vdx + 1, and UserData keeps
            // that index on the row.
            PropGrid.Rows.Count = ScheduleDefaults.MAXVEHICLES + 1;
            for (int vdx = 0; vdx < ScheduleDefaults.MAXVEHICLES; vdx++)
            {
                // An exception on any row ends the load there. Later rows keep whatever they
                // showed before, and the flag is cleared so that later edits save again.
                try
                {
                    PropGrid.Rows[vdx + 1].UserData = vdx;
                    LoadGridLine(vdx + 1, vdx);
                }
                catch (Exception ex)
                {
                    loadingControl = false;
                    return;
                }
            }
            loadingControl = false;
        }

        public void SaveToData()
        {
            MainForm mf = MainForm.getMainForm();
            // Loops over the contact's VehicleCount but writes into the feasibilityData captured
            // by the last LoadFromData, so that call must have run first.
            for (int cdx = 0; cdx < mf.contact.feasibility.VehicleCount; cdx++)
            {
                // Each field is read in its own try, so one bad cell falls back to a default
                // without stopping the rest. For example, an empty name cell, whose ToString
                // throws, saves row 3 as "Vehicle-3".
                try { feasibilityData.vehicleData[cdx].VehicleName = PropGrid[cdx + 1, 0].ToString(); }
                catch (Exception) { feasibilityData.vehicleData[cdx].VehicleName = "Vehicle-" + Convert.ToString(cdx + 1); }

                try { feasibilityData.vehicleData[cdx].InUse = Convert.ToBoolean(PropGrid[cdx + 1, 1]); }
                catch (Exception) { feasibilityData.vehicleData[cdx].InUse = false; }

                try { feasibilityData.vehicleData[cdx].NumFleet = Convert.ToInt32(PropGrid[cdx + 1, 2]); }
                catch (Exception) { feasibilityData.vehicleData[cdx].NumFleet = mf.contact.NumVehicles; }

                // The battery column is not copied here; it reaches the data only through
                // AfterEdit's SetBatterySpec.
                try { feasibilityData.vehicleData[cdx].SetCharger(PropGrid[cdx + 1, 4].ToString()); }
                catch (Exception) { feasibilityData.vehicleData[cdx].SetCharger(""); }

                try { feasibilityData.vehicleData[cdx].SetDataType(PropGrid[cdx + 1, 5].ToString()); }
                catch (Exception) { feasibilityData.vehicleData[cdx].SetDataType(""); }

                try { feasibilityData.vehicleData[cdx].Note = PropGrid[cdx + 1, 6].ToString(); }
                catch (Exception) { feasibilityData.vehicleData[cdx].Note = ""; }
            }
        }

        private void LoadGridLine(int ldx, int idx)
        {

            VehicleData vd = feasibilityData.vehicleData[idx];
            // Rows for unnamed vehicles are left untouched, so they keep any values from an
            // earlier load.
            if (vd.VehicleName == "")
                return;
            PropGrid[ldx, 1] = vd.InUse;
            PropGrid[ldx, 2] = vd.NumFleet;
            PropGrid[ldx, 0] = vd.VehicleName;
            // A fleet size of zero displays the contact's NumVehicles instead. The data keeps zero
            // until a save writes this cell back.
            if (vd.NumFleet == 0)
            {
                MainForm mainForm = MainForm.getMainForm();
                PropGrid[ldx, 2] = mainForm.contact.NumVehicles;
            }
            int tdx = -1;
            if (vd.InUse)
            {
                // Walks every battery by switching SelectedBattery, adds each new description to
                // the column 3 dropdown, and keeps the first battery flagged UseBattery in tdx.
                // The dropdown is shared by all rows and is not cleared here, so it grows across
                // loads.
                for (int bdx = 0; bdx < vd.BatteryCount; bdx++)
                {
                    vd.SelectedBattery = bdx;
                    string batDesc = BaseControls.BatterySpec.BatteryPrint(vd.BatterySpecMode, vd.Volts, vd.Ahr, vd.Cells, vd.Amps, vd.Plates);
                    if (!PropGrid.Cols[3].ComboList.Contains(batDesc)) PropGrid.Cols[3].ComboList += batDesc + "|";
                    if (vd.UseBattery)
                    {
                        if (tdx < 0) tdx = bdx;
                    }
                }
            }

            // With no battery marked for use, or with the vehicle not in use, battery 0 is shown.
            // For example, if batteries 1 and 2 are marked, tdx is 1. SelectedBattery stays at
            // that index, so the print below reads that battery.
            if (tdx < 0) tdx = 0;
            vd.SelectedBattery = tdx;
            PropGrid[ldx, 3] = BaseControls.BatterySpec.BatteryPrint(feasibilityData.vehicleData[idx].BatterySpecMode, feasibilityData.vehicleData[idx].Volts, feasibilityData.vehicleData[idx].Ahr, feasibilityData.vehicleData[idx].Cells, feasibilityData.vehicleData[idx].Amps, feasibilityData.vehicleData[idx].Plates);
            PropGrid[ldx, 4] = feasibilityData.vehicleData[idx].ActiveCharger;
            PropGrid[ldx, 5] = feasibilityData.vehicleData[idx].DataType;
            PropGrid[ldx, 6] = feasibilityData.vehicleData[idx].Note;
        }

        /// <summary>
        /// Next, Previous and the return link all send the hosting MainForm back to its main menu.
        /// </summary>
        private void NextButton_Click(object sender, EventArgs e)
        {
            MainForm parent = this.Parent as MainForm;
            parent.ShowMainMenuScreen();
        }

        private void PreviousButton_Click(object sender, EventArgs e)
        {
            MainForm parent = this.Parent as MainForm;
            parent.ShowMainMenuScreen();
        }

        private void proposalTabBase1_Load(object sender, EventArgs e)
        {

        }

        private void Proposal_Resize(object sender, EventArgs e)
        {
            // The grid fills the width and the height below the tab strip. At 856x608, with Base
            // at y 112 and 48 high, the grid gets 608 - 160 = 448 pixels.
            Base.Width = this.ClientSize.Width;
            PropGrid.Width = this.ClientSize.Width;
            PropGrid.Height = this.ClientSize.Height - (Base.Location.Y + Base.Height);
        }

        private void Proposal_Enter(object sender, EventArgs e)
        {
            LoadFromData();
        }

        private void PropGrid_Click(object sender, EventArgs e)
        {

        }

        private void PropGrid_LeaveEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
        }

        /// <summary>
        /// Any cell change outside a load saves every row, which also covers the charger and
        /// data-type columns that AfterEdit leaves alone.
        /// </summary>
        private void PropGrid_CellChanged(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
            if (!loadingControl)
                SaveToData();
        }

        private void PropGrid_Leave(object sender, EventArgs e)
        {
            SaveToData();
        }

        private void Proposal_Leave(object sender, EventArgs e)
        {
            MainForm mainForm = MainForm.getMainForm();
            mainForm.ChangeVehicleData();
        }

        private void pbReturn_Click(object sender, EventArgs e)
        {
            MainForm parent = this.Parent as MainForm;
            parent.ShowMainMenuScreen();
        }

        private void pbReturn_MouseEnter(object sender, EventArgs e)
        {
            pbReturn.Image = previousDown;
        }

        private void pbReturn_MouseLeave(object sender, EventArgs e)
        {
            pbReturn.Image = previousUp;
        }

        private void PropGrid_VisibleChanged(object sender, EventArgs e)
        {
            this.Refresh();
        }

        private void Proposal_VisibleChanged(object sender, EventArgs e)
        {
            // Reloads each time visibility changes, so the grid picks up feasibility data changed
            // on other screens.
            LoadFromData();
            this.Refresh();
        }

        private void PropGrid_ValidateEdit(object sender, C1.Win.C1FlexGrid.ValidateEditEventArgs e)
        {
            // Edits start rejected; only other columns, or a column 3 entry that passes every
            // check, clear Cancel. For example, "36/225" gives volt 36, '/' at index 2 and 225
            // amp-hours, so it is accepted, while "6/100" fails because "6/" is not an integer.
            e.Cancel = true;
            string workString;
            string message = "Invalid data entered. Data must be in form of vv/aaaa." ;
            string editString = PropGrid.Editor.Text;
            switch (e.Col)
            {
                default:
                    e.Cancel = false;
                    break;
                case 3:
                    if (editString.Length < 2)
                    {
                        MessageBox.Show(message, "Error", MessageBoxButtons.OK);
                        return;
                    }
                    workString = editString.Substring(0, 2);
                    try
                    {
                        volt = Convert.ToInt32(workString);
                    }
                    catch (Exception ex)
                    {
                        MessageBox.Show(message, "Error", MessageBoxButtons.OK);
                        return;
                    }
                    // The voltage must be followed by "/" and the amp-hours, which AfterEdit reads;
                    // "36" alone or "36/" is rejected.
                    double ah;
                    if (editString.IndexOf('/') != 2 || !Double.TryParse(editString.Substring(3), out ah))
                    {
                        MessageBox.Show(message, "Error", MessageBoxButtons.OK);
                        return;
                    }
                    switch (volt)
                    {
                        case 12:
                        case 24:
                        case 36:
                        case 48:
                        case 72:
                            break;
                    }
                    e.Cancel = false;
                    break;
            }
        }


        private void PropGrid_AfterEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
            // Ignores the header row and any row past the vehicle list; row r edits vehicle r - 1.
            if (e.Row == 0 || e.Row > ScheduleDefaults.MAXVEHICLES)
                return;
            int vdx = e.Row - 1;
            switch (e.Col)
            {
                case 0:
                    feasibilityData.vehicleData[vdx].VehicleName = Convert.ToString(PropGrid[e.Row, e.Col]);
                    break;
                case 1:
                    // A vehicle cannot be marked in use until it has a name; otherwise the
                    // checkbox is reset to false.
                    if (feasibilityData.vehicleData[vdx].VehicleName != "")
                    {
                        feasibilityData.vehicleData[vdx].InUse = Convert.ToBoolean(PropGrid[e.Row, e.Col]);
                    }
                    else
                    {
                        PropGrid[e.Row, e.Col] = false;
                    }
                    break;
                case 2:
                    feasibilityData.vehicleData[vdx].NumFleet = Convert.ToInt32(PropGrid[e.Row, e.Col]);
                    break;
                case 3:
                    // Hands the validated vv/aaaa text to the vehicle to parse into its battery
                    // settings.
                    feasibilityData.vehicleData[vdx].SetBatterySpec(PropGrid[e.Row, e.Col].ToString());
                    break;
                case 4:
                    break;
                case 5:
                    break;
            }

        }
    }
}
