/*
 * Hosts a tabbed return-on-investment screen with one tab per cost category, an Investment tab and
 * a Summary tab that totals them. The constructor builds each category control and places it on
 * its page, and reuses the designer-created investment control instead of making a new one.
 * Loading binds the current contact's ROI data and asks every tab control to load. Switching tabs,
 * showing the screen or leaving the Investment page reloads and recalculates tabs. Selecting
 * Summary rebuilds its page from scratch: it stacks a panel and an optional note for each active
 * category, sums the savings, and places an ROI calculation panel at the top from those totals.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using XMLData;
using LanleNo.User_Classes;
namespace LanleNo.ROI
{
    /// <summary>
    /// The Tag strings set on the pages ("Productivity", "Labor", "BatteryRoom" and so on) are the
    /// keys that UpdateVisibleTab and UpdateSummary switch on, so a page whose Tag changes stops
    /// being refreshed or summarised.
    /// </summary>
    public class ROIMain : UserControl
    {
        /// <summary>
        /// Taken from the investment summary during UpdateSummary. It is reset to 0 at the start of
        /// each rebuild and then assigned, not accumulated.
        /// </summary>
        public int NetInvestmentIncrease = 0;
        /// <summary>
        /// Sum of GetSavings over every category summary added in the latest UpdateSummary run. It
        /// is reset to 0 before each rebuild, then passed with NetInvestmentIncrease to the ROI
        /// calculation panel.
        /// </summary>
        public decimal AnnualSavings = 0;
        /// <summary>
        /// Normal and hover images for the return link, swapped by the MouseLeave and MouseEnter
        /// handlers.
        /// </summary>
        private Image previousUp;
        private Image previousDown;
        /// <summary>
        /// ROI data of the current contact, bound in LoadFromData. Every Add*Summary method reads
        /// from it, so it stays null until LoadFromData has run.
        /// </summary>
        private RentaLiaROI roidata;
        /// <summary>
        /// Running layout cursor for the Summary page. Each added panel or note is placed at it and
        /// then moves it down by its own height.
        /// </summary>
        private Point SummaryPos;
        private roiLabor Labor;
        private roiProductivity Productivity;
        private roiFacility Facility;
        private roiMaintenance Maintenance;
        private roiInventory Inventory;
        private roiSafety Safety;
        private roiInvestment Investment;
        private TabControl tabROI;
        private ImageList ilTabStatus;
        public PictureBox topBanner;
        private TabPage tabLabor;
        private TabPage tabSummary;
        private TabPage tabInvestment;
        private TabPage tabProductivity;
        private TabPage tabFacility;
        private TabPage tabMaintenance;
        private TabPage tabSafety;
        private TabPage tabInventory;
        public PictureBox pictureBox1;
        private PictureBox pbReturn;
        /// <summary>
        /// Designer-created investment control. The constructor points Investment at it, so both
        /// fields name the same instance.
        /// </summary>
        private roiInvestment roiInvestment;
        private TabPage tabLease;
        private Label lblRec;
        private System.ComponentModel.IContainer components;
        public ROIMain() : base()
        {
            //This call is required by the Windows Form Designer.
            InitializeComponent();
            // Takes the Leasing page out of the tab strip at start-up, so it is never shown and
            // UpdateSummary, which walks the remaining pages, never reaches it.
            tabROI.TabPages.Remove(tabLease);
            // Although attached to the tab control, the handler tests the whole screen's
            // visibility and refreshes the tabs when the screen appears.
            tabROI.VisibleChanged += new EventHandler(tabROI_VisibleChanged);
            MainForm form = MainForm.getMainForm();
            // Bitmap(Type, string) loads an embedded resource scoped to MainForm's namespace.
            // These two images are the return link's normal and hover states.
            previousUp = new Bitmap(form.GetType(), "linkReturn.bmp");
            previousDown = new Bitmap(form.GetType(), "linkReturnRollover.bmp");

            // Each category control is created here rather than in the designer, placed at (0,0)
            // and anchored to the top, left and right of its page so it widens with the page.
            Productivity = new roiProductivity();
            this.Productivity.BackColor = System.Drawing.Color.Gray;
            this.Productivity.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Productivity.Location = new System.Drawing.Point(0, 0);
            this.Productivity.Name = "Productivity";
            this.Productivity.TabIndex = 0;
            tabProductivity.Controls.Add(Productivity);

            Labor = new roiLabor();
            this.Labor.BackColor = System.Drawing.Color.Gray;
            this.Labor.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Labor.Location = new System.Drawing.Point(0, 0);
            this.Labor.Name = "Labor";
            this.Labor.TabIndex = 1;
            tabLabor.Controls.Add(Labor);

            Facility = new roiFacility();
            this.Facility.BackColor = System.Drawing.Color.Gray;
            this.Facility.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Facility.Location = new System.Drawing.Point(0, 0);
            // This name matches the page's "BatteryRoom" Tag rather than the field name.
            this.Facility.Name = "BatteryRoom";
            this.Facility.TabIndex = 2;
            tabFacility.Controls.Add(Facility);

            Maintenance = new roiMaintenance();
            this.Maintenance.BackColor = System.Drawing.Color.Gray;
            // Maintenance is the one control docked to the top of its page instead of anchored,
            // and the Size line reassigns its current size.
            this.Maintenance.Dock = System.Windows.Forms.DockStyle.Top;
            this.Maintenance.Location = new System.Drawing.Point(0, 0);
            this.Maintenance.Name = "Maintenance";
            this.Maintenance.Size = new System.Drawing.Size(Maintenance.Width,Maintenance.Height);
            this.Maintenance.TabIndex = 3;
            tabMaintenance.Controls.Add(Maintenance);

            Safety = new roiSafety();
            this.Safety.BackColor = System.Drawing.Color.Gray;
            this.Safety.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Safety.Location = new System.Drawing.Point(0, 0);
            this.Safety.Name = "Safety";
            this.Safety.TabIndex = 4;
            tabSafety.Controls.Add(Safety);

            Inventory = new roiInventory();
            this.Inventory.BackColor = System.Drawing.Color.Gray;
            this.Inventory.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Inventory.Location = new System.Drawing.Point(0, 0);
            this.Inventory.Name = "Inventory";
            this.Inventory.TabIndex = 5;
            tabInventory.Controls.Add(Inventory);

            // The Investment page shows the designer's roiInvestment; a second one would sit behind
            // it and take the loads.
            Investment = roiInvestment;
            // Leaving the Investment page triggers a reload and recalculation of every tab.
            this.tabInvestment.Leave += new EventHandler(tabInvestment_Leave);
            this.Investment.BackColor = System.Drawing.Color.Gray;
            this.Investment.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right));
            this.Investment.Location = new System.Drawing.Point(0, 0);
            this.Investment.Name = "Investment";
            this.Investment.TabIndex = 6;
            tabInvestment.Controls.Add(Investment);
        }

        private void tabProductivity_Resize(object sender, EventArgs e)
        {
            Size size = new Size(tabROI.ClientSize.Width, tabROI.ClientSize.Height);
            Inventory.Size = size;
         
        }
   

        /// <summary>
        /// The component container holds the tab image list. It is disposed only on an explicit
        /// Dispose, and the base call then disposes the child controls.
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
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ROIMain));
            this.topBanner = new System.Windows.Forms.PictureBox();
            this.tabROI = new System.Windows.Forms.TabControl();
            this.tabProductivity = new System.Windows.Forms.TabPage();
            this.tabLabor = new System.Windows.Forms.TabPage();
            this.tabInventory = new System.Windows.Forms.TabPage();
            this.tabMaintenance = new System.Windows.Forms.TabPage();
            this.tabSafety = new System.Windows.Forms.TabPage();
            this.tabFacility = new System.Windows.Forms.TabPage();
            this.tabInvestment = new System.Windows.Forms.TabPage();
            this.roiInvestment = new roiInvestment();
            this.tabLease = new System.Windows.Forms.TabPage();
            this.tabSummary = new System.Windows.Forms.TabPage();
            this.ilTabStatus = new System.Windows.Forms.ImageList(this.components);
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.pbReturn = new System.Windows.Forms.PictureBox();
            this.lblRec = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.topBanner)).BeginInit();
            this.tabROI.SuspendLayout();
            this.tabInvestment.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).BeginInit();
            this.SuspendLayout();
            // 
            // topBanner
            // 
            this.topBanner.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.topBanner.BackColor = System.Drawing.Color.Transparent;
            this.topBanner.BackgroundImage = global::LanleNo.Properties.Resources.PowerViewProgramBanner;
            this.topBanner.Location = new System.Drawing.Point(0, 0);
            this.topBanner.Name = "topBanner";
            this.topBanner.Size = new System.Drawing.Size(864, 111);
            this.topBanner.TabIndex = 46;
            this.topBanner.TabStop = false;
            // 
            // tabROI
            // 
            this.tabROI.Controls.Add(this.tabProductivity);
            this.tabROI.Controls.Add(this.tabLabor);
            this.tabROI.Controls.Add(this.tabInventory);
            this.tabROI.Controls.Add(this.tabMaintenance);
            this.tabROI.Controls.Add(this.tabSafety);
            this.tabROI.Controls.Add(this.tabFacility);
            this.tabROI.Controls.Add(this.tabInvestment);
            this.tabROI.Controls.Add(this.tabLease);
            this.tabROI.Controls.Add(this.tabSummary);
            this.tabROI.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tabROI.ImageList = this.ilTabStatus;
            this.tabROI.Location = new System.Drawing.Point(0, 111);
            this.tabROI.Name = "tabROI";
            this.tabROI.SelectedIndex = 0;
            this.tabROI.Size = new System.Drawing.Size(864, 361);
            this.tabROI.TabIndex = 52;
            this.tabROI.SelectedIndexChanged += new System.EventHandler(this.tabROI_SelectedIndexChanged);
            // 
            // tabProductivity
            // 
            this.tabProductivity.BackColor = System.Drawing.Color.Gray;
            this.tabProductivity.Location = new System.Drawing.Point(4, 23);
            this.tabProductivity.Name = "tabProductivity";
            this.tabProductivity.Size = new System.Drawing.Size(856, 334);
            this.tabProductivity.TabIndex = 3;
            this.tabProductivity.Tag = "Productivity";
            this.tabProductivity.Text = "Productivity";
            this.tabProductivity.UseVisualStyleBackColor = true;
            this.tabProductivity.Resize += new System.EventHandler(this.tabProductivity_Resize);
            // 
            // tabLabor
            // 
            this.tabLabor.BackColor = System.Drawing.Color.Gray;
            this.tabLabor.Location = new System.Drawing.Point(4, 23);
            this.tabLabor.Name = "tabLabor";
            this.tabLabor.Size = new System.Drawing.Size(856, 334);
            this.tabLabor.TabIndex = 0;
            this.tabLabor.Tag = "Labor";
            this.tabLabor.Text = "Labor";
            this.tabLabor.ToolTipText = "Savings from reduction of Labor requirements";
            this.tabLabor.UseVisualStyleBackColor = true;
            // 
            // tabInventory
            // 
            this.tabInventory.BackColor = System.Drawing.Color.Gray;
            this.tabInventory.Location = new System.Drawing.Point(4, 23);
            this.tabInventory.Name = "tabInventory";
            this.tabInventory.Size = new System.Drawing.Size(856, 334);
            this.tabInventory.TabIndex = 8;
            this.tabInventory.Tag = "Inventory";
            this.tabInventory.Text = "Battery Inventory";
            this.tabInventory.UseVisualStyleBackColor = true;
            // 
            // tabMaintenance
            // 
            this.tabMaintenance.BackColor = System.Drawing.Color.Gray;
            this.tabMaintenance.Location = new System.Drawing.Point(4, 23);
            this.tabMaintenance.Name = "tabMaintenance";
            this.tabMaintenance.Size = new System.Drawing.Size(856, 334);
            this.tabMaintenance.TabIndex = 5;
            this.tabMaintenance.Tag = "Maintenance";
            this.tabMaintenance.Text = "Maintenance";
            this.tabMaintenance.UseVisualStyleBackColor = true;
            // 
            // tabSafety
            // 
            this.tabSafety.BackColor = System.Drawing.Color.Gray;
            this.tabSafety.Location = new System.Drawing.Point(4, 23);
            this.tabSafety.Name = "tabSafety";
            this.tabSafety.Size = new System.Drawing.Size(856, 334);
            this.tabSafety.TabIndex = 7;
            this.tabSafety.Tag = "Safety";
            this.tabSafety.Text = "Safety";
            this.tabSafety.UseVisualStyleBackColor = true;
            // 
            // tabFacility
            // 
            this.tabFacility.BackColor = System.Drawing.Color.Gray;
            this.tabFacility.Location = new System.Drawing.Point(4, 23);
            this.tabFacility.Name = "tabFacility";
            this.tabFacility.Size = new System.Drawing.Size(856, 334);
            this.tabFacility.TabIndex = 4;
            this.tabFacility.Tag = "BatteryRoom";
            this.tabFacility.Text = "Battery Room";
            this.tabFacility.UseVisualStyleBackColor = true;
            // 
            // tabInvestment
            // 
            this.tabInvestment.BackColor = System.Drawing.Color.Gray;
            this.tabInvestment.Controls.Add(this.roiInvestment);
            this.tabInvestment.Location = new System.Drawing.Point(4, 23);
            this.tabInvestment.Name = "tabInvestment";
            this.tabInvestment.Size = new System.Drawing.Size(856, 334);
            this.tabInvestment.TabIndex = 2;
            this.tabInvestment.Tag = "Investment";
            this.tabInvestment.Text = "Investment";
            this.tabInvestment.ToolTipText = "Investment differences for Fast charging versus other technologies";
            this.tabInvestment.UseVisualStyleBackColor = true;
            // 
            // roiInvestment
            // 
            this.roiInvestment.BackColor = System.Drawing.Color.Gray;
            this.roiInvestment.Dock = System.Windows.Forms.DockStyle.Fill;
            this.roiInvestment.Location = new System.Drawing.Point(0, 0);
            this.roiInvestment.Name = "roiInvestment";
            this.roiInvestment.Size = new System.Drawing.Size(856, 334);
            this.roiInvestment.TabIndex = 0;
            // 
            // tabLease
            // 
            this.tabLease.BackColor = System.Drawing.SystemColors.ControlDark;
            this.tabLease.Location = new System.Drawing.Point(4, 23);
            this.tabLease.Name = "tabLease";
            this.tabLease.Padding = new System.Windows.Forms.Padding(3);
            this.tabLease.Size = new System.Drawing.Size(856, 334);
            this.tabLease.TabIndex = 9;
            this.tabLease.Tag = "Leasing";
            this.tabLease.Text = "Leasing";
            // 
            // tabSummary
            // 
            this.tabSummary.AutoScroll = true;
            this.tabSummary.BackColor = System.Drawing.Color.Gray;
            this.tabSummary.Location = new System.Drawing.Point(4, 23);
            this.tabSummary.Name = "tabSummary";
            this.tabSummary.Size = new System.Drawing.Size(856, 334);
            this.tabSummary.TabIndex = 1;
            this.tabSummary.Tag = "Summary";
            this.tabSummary.Text = "Summary";
            this.tabSummary.ToolTipText = "Summary of ROI Savings";
            this.tabSummary.UseVisualStyleBackColor = true;
            // 
            // ilTabStatus
            // 
            this.ilTabStatus.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilTabStatus.ImageStream")));
            this.ilTabStatus.TransparentColor = System.Drawing.Color.Transparent;
            this.ilTabStatus.Images.SetKeyName(0, "");
            this.ilTabStatus.Images.SetKeyName(1, "");
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.White;
            this.pictureBox1.Dock = System.Windows.Forms.DockStyle.Top;
            this.pictureBox1.Location = new System.Drawing.Point(0, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(864, 111);
            this.pictureBox1.TabIndex = 53;
            this.pictureBox1.TabStop = false;
            // 
            // pbReturn
            // 
            this.pbReturn.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.pbReturn.Image = ((System.Drawing.Image)(resources.GetObject("pbReturn.Image")));
            this.pbReturn.Location = new System.Drawing.Point(685, 45);
            this.pbReturn.Name = "pbReturn";
            this.pbReturn.Size = new System.Drawing.Size(150, 34);
            this.pbReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pbReturn.TabIndex = 56;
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
            this.lblRec.Location = new System.Drawing.Point(586, 13);
            this.lblRec.Name = "lblRec";
            this.lblRec.Size = new System.Drawing.Size(258, 29);
            this.lblRec.TabIndex = 63;
            this.lblRec.Text = "Return on Investment";
            // 
            // ROIMain
            // 
            this.BackColor = System.Drawing.SystemColors.ControlDark;
            this.Controls.Add(this.lblRec);
            this.Controls.Add(this.pbReturn);
            this.Controls.Add(this.tabROI);
            this.Controls.Add(this.topBanner);
            this.Controls.Add(this.pictureBox1);
            this.Name = "ROIMain";
            this.Size = new System.Drawing.Size(864, 472);
            this.Load += new System.EventHandler(this.ROI_Load);
            this.Resize += new System.EventHandler(this.ROI_Resize);
            ((System.ComponentModel.ISupportInitialize)(this.topBanner)).EndInit();
            this.tabROI.ResumeLayout(false);
            this.tabInvestment.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pbReturn)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();


        }

        #endregion
        /// <summary>
        /// Runs when the control loads: it binds and loads the data, then fits the tab control
        /// below the banner. For example, an 864x472 client area minus the 111-pixel banner gives
        /// an 864x361 tab area.
        /// </summary>
        private void ROI_Load(object sender, EventArgs e)
        {
            LoadFromData();
            Size size = this.ClientSize;
            size.Height -= topBanner.Height;
            tabROI.Size = size;
        }
        /// <summary>
        /// Writes the category tabs and the Investment tab back to the data.
        /// </summary>
        public void SaveToData()
        {
            MainForm form=MainForm.getMainForm();
         
            // Every tab control, including Investment, writes its values back. The Summary page
            // holds no input and is not saved.
            Labor.SaveToData();
            Productivity.SaveToData();
            Facility.SaveToData();
            Maintenance.SaveToData();
            Inventory.SaveToData();
            Safety.SaveToData();
            Investment.SaveToData();
        }

        /// <summary>
        /// Each Update* helper reloads one tab control from the bound data and then recalculates
        /// it. A tab change calls the helper for the selected tab, and UpdateAllTabs calls all of
        /// them.
        /// </summary>
        private void UpdateInvestment()
        {
            Investment.LoadFromData();
            Investment.UpdateCalcs();
        }

 

        private void UpdateInventory()
        {
            Inventory.LoadFromData();
            Inventory.UpdateCalcs();
        }

        private void UpdateLabor()
        {
            Labor.LoadFromData();
            Labor.UpdateCalcs();
        }
        private void UpdateFacility()
        {
            Facility.LoadFromData();
            Facility.UpdateCalcs();
        }
        private void UpdateMaintenance()
        {
            Maintenance.LoadFromData();
            Maintenance.UpdateCalcs();
        }
        private void UpdateProductivity()
        {
            Productivity.LoadFromData();
            Productivity.UpdateCalcs();
        }
       
        private void UpdateSafety()
        {
            Safety.LoadFromData();
            Safety.UpdateCalcs();
        }
    
        /// <summary>
        /// Refreshes the category tabs and Investment in a fixed order: Productivity, Labor,
        /// Facility, Maintenance, Safety, Investment, Inventory. UpdateSummary calls it first so
        /// every tab is recalculated before the summary is built.
        /// </summary>
        public void UpdateAllTabs()
        {
            UpdateProductivity();
            UpdateLabor();
            UpdateFacility();
            UpdateMaintenance();
            UpdateSafety();
            UpdateInvestment();
            UpdateInventory();
        }
        /// <summary>
        /// Binds to the current contact's ROI data and marks it as in use, then reloads every tab,
        /// each computing its total.
        /// </summary>
        public void LoadFromData()
        {
            MainForm form = MainForm.getMainForm();
            // Binds to whichever contact MainForm holds now, so calling this again after the
            // contact changes rebinds to the new contact's data.
            this.roidata = form.contact.roi;
            // Flags the data as in use as soon as the ROI screen loads it.
            roidata.InUse = true;
            Labor.LoadFromData();
            Productivity.LoadFromData();
            Facility.LoadFromData();
            Maintenance.LoadFromData();
            Inventory.LoadFromData();
            Investment.LoadFromData();
            Safety.LoadFromData();
        }
        /// <summary>
        /// Reloads only the Inventory and Maintenance tabs, each computing its total.
        /// </summary>
        public void ReloadVehicleNum()
        {
            // Unlike the Update* helpers, no UpdateCalcs call follows these loads.
            Inventory.LoadFromData();
            Maintenance.LoadFromData();

        }
        /// <summary>
        /// Rebuilds the Summary page. It recalculates all tabs, reserves the top slot for the ROI
        /// calculation panel, stacks one panel per active page below it, then fills the reserved
        /// slot with the totals gathered on the way.
        /// </summary>
        private void UpdateSummary()
        {
            UpdateAllTabs();
            SummaryPos.X = 75;
            Point p;
			// A temporary calculation panel is created only to read its height and is then
			// disposed. For example, if it is 120 pixels tall, the slot starts at Y=10 and the
			// first category panel starts at Y=130.
			roiCalculation calc = new roiCalculation();
			SummaryPos.Y = 10;
			p = SummaryPos;
			SummaryPos.Y += calc.Height;
			calc.Dispose();
            AnnualSavings = 0;
            NetInvestmentIncrease = 0;
            // Clearing drops the previous run's panels, and the totals are reset just above, so
            // repeated visits do not double-count.
            tabSummary.Controls.Clear();
            tabSummary.Refresh();
            // Pages are visited in tab order, so panels stack as Productivity, Labor, Inventory,
            // Maintenance, Safety, Battery Room, then Investment.
            foreach (TabPage page in tabROI.TabPages)
            {
                bool act = false;
                // A page counts as active when a control named "Base" one level inside one of its
                // child controls is a TabBase with flgActive set.
                foreach (Control c in page.Controls)
                {
                    foreach (Control c2 in c.Controls)
                    {
                        if (c2.Name == "Base")
                        {
                            LanleNo.BaseControls.TabBase b = c2 as LanleNo.BaseControls.TabBase;
                            act = b.flgActive;
                            break;
                        }
                    }
                }
                if (act)
                {
                    // Dispatch is by page Tag. A Tag without a case here, such as Summary, adds
                    // nothing.
                    switch (page.Tag.ToString())
                    {
                        case "Productivity":
                            AddProductivitySummary(page);
                            break;
                        case "Labor":
                            AddLaborSummary(page);
                            break;
                        case "BatteryRoom":
                            AddFacilitySummary(page);
                            break;
                        case "Maintenance":
                            AddMaintenanceSummary(page);
                            break;
                        case "Safety":
                            AddSafetySummary(page);
                            break;
                        case "Inventory":
                            AddInventorySummary(page);
                            break;
                    }
                }
                else
                {
                    // The investment summary is added when the Investment page's Base is not
                    // active, which is the opposite test from the one used for the categories.
                    if (page.Tag.ToString() == "Investment")
                        AddInvestmentSummary(page);
                }
            }
            // Moves the cursor back to the slot reserved at the top, so the calculation panel sits
            // above the category panels and uses the totals just collected.
            SummaryPos = p;
            AddROICalculation();
        }
        /// <summary>
        /// Each Add*Summary method builds a panel from its section of the bound data, places it at
        /// the cursor, moves the cursor down by the panel's height and adds the panel's savings to
        /// AnnualSavings. When the section's detail asks for it, a note follows, and the cursor
        /// moves by the height that AddNote returns.
        /// </summary>
        private void AddLaborSummary(TabPage cp)
        {
            roiLaborSavingsSummary Summary=new roiLaborSavingsSummary(roidata.Labor);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Labor.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y+=note.AddNote(roidata.Labor.Detail.Note);
                tabSummary.Controls.Add(note);
            }

        }
        private void AddProductivitySummary(TabPage cp)
        {
            MainForm f = MainForm.getMainForm();
            // The productivity panel also receives the contact's vehicle count alongside its data.
            roiProductivitySummary Summary = new roiProductivitySummary(roidata.Productivity, f.contact.NumVehicles);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Productivity.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Productivity.Detail.Note);
                tabSummary.Controls.Add(note);
            }
        }
        private void AddFacilitySummary(TabPage cp)
        {
            roiFacilitySummary Summary = new roiFacilitySummary(roidata.Facility);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Facility.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Facility.Detail.Note);
                tabSummary.Controls.Add(note);
            }

        }
        private void AddMaintenanceSummary(TabPage cp)
        {
            roiMaintenanceSummary Summary = new roiMaintenanceSummary(roidata.Maintenance);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Maintenance.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Maintenance.Detail.Note);
                tabSummary.Controls.Add(note);
            }

        }
        private void AddSafetySummary(TabPage cp)
        {
            roiSafetySummary Summary = new roiSafetySummary(roidata.Safety);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Safety.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Safety.Detail.Note);
                tabSummary.Controls.Add(note);
            }

        }

        private void AddInventorySummary(TabPage cp)
        {
            roiInventorySummary Summary = new roiInventorySummary(roidata.Inventory);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
            AnnualSavings += Summary.GetSavings();
            if (roidata.Inventory.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Inventory.Detail.Note);
                tabSummary.Controls.Add(note);
            }
        }
        /// <summary>
        /// Investment works differently from the categories: it leaves a 10-pixel gap, sets only
        /// the panel's Top, and assigns NetInvestmentIncrease instead of adding to AnnualSavings.
        /// </summary>
        private void AddInvestmentSummary(TabPage cp)
        {
            roiInvestmentSummary Summary = new roiInvestmentSummary(roidata.Investment);
            Summary.Visible = true;
            SummaryPos.Y += 10;
            Summary.Top = SummaryPos.Y;
            // Moves the Investment tab control, not the summary panel, to the left edge of its
            // page.
            Investment.Left = 0;
            SummaryPos.Y += Summary.Size.Height;
            tabSummary.Controls.Add(Summary);
            NetInvestmentIncrease = Summary.GetNetIncrease();

            if (roidata.Investment.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Investment.Detail.Note);
                tabSummary.Controls.Add(note);
            }

        }
        /// <summary>
        /// Builds a lease panel from the lease data and the current AnnualSavings, passing null
        /// vehicle data. Placement and the optional note follow the same steps as the other
        /// summaries.
        /// </summary>
        private void AddLeaseSummary(TabPage cp)
        {
            roiLeaseSummary Summary = new roiLeaseSummary((VehicleData)null, roidata.Lease, AnnualSavings);
            Summary.Location = SummaryPos;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;

            if (roidata.Lease.Detail.UseNoteInSummary)
            {
                LanleNo.User_Controls.ucNote note = new LanleNo.User_Controls.ucNote();
                note.Location = SummaryPos;

                SummaryPos.Y += note.AddNote(roidata.Lease.Detail.Note);
                tabSummary.Controls.Add(note);
            }
        }

        /// <summary>
        /// Places the ROI calculation panel at the left edge using the two totals. Because
        /// UpdateSummary resets the cursor first, the panel lands in the slot reserved at the top.
        /// </summary>
        private void AddROICalculation()
        {
            roiCalculation Summary = new roiCalculation(NetInvestmentIncrease, AnnualSavings);
            Summary.Location = SummaryPos;
            Summary.Left = 0;
            Summary.Visible = true;
            Summary.Top = SummaryPos.Y;
            tabSummary.Controls.Add(Summary);
            SummaryPos.Y += Summary.Size.Height;
        }

        /// <summary>
        /// Gives a tab the first status image when it has none; a tab that already has an image
        /// keeps it.
        /// </summary>
        private void CheckImageOnTab(TabPage tab)
        {
            if (tab.ImageIndex == -1)
            {
                tab.ImageIndex = 0;
            }
        }
        private void tabROI_SelectedIndexChanged(object sender, EventArgs e)
        {
            UpdateVisibleTab();
        }

        /// <summary>
        /// Recalculates only the selected tab, chosen by its Tag. Selecting Summary rebuilds the
        /// summary, which itself refreshes every tab.
        /// </summary>
        private void UpdateVisibleTab()
        {
            switch (tabROI.SelectedTab.Tag.ToString())
            {
                case "Summary":
                    UpdateSummary();
                    break;
                case "Investment":
                    UpdateInvestment();
                    break;
                case "Inventory":
                    UpdateInventory();
                    break;
                case "Labor":
                    UpdateLabor();
                    break;
                case "Productivity":
                    UpdateProductivity();
                    break;
                case "Maintenance":
                    UpdateMaintenance();
                    break;
                case "Safety":
                    UpdateSafety();
                    break;
                case "BatteryRoom":
                    UpdateFacility();
                    break;

            }
        }

        /// <summary>
        /// Fits the tab control under its ROIMain parent's banner, then sizes each page to the tab
        /// control's client area. It does nothing while this screen has no parent.
        /// </summary>
        private void tabROI_Resize(object sender, EventArgs e)
        {
            if (this.Parent == null) return;
            ROIMain main = tabROI.Parent as ROIMain;
            Size size = main.ClientSize;
            size.Height -= main.topBanner.Height;
            tabROI.Size = size;
        
            foreach (TabPage page in tabROI.TabPages)
            {
                page.Size =tabROI.ClientSize;
            }
        }

        /// <summary>
        /// Makes the screen fill MainForm's client area, then gives the tab control and each tab's
        /// user control that size less the banner height. For example, a 1024x768 client area
        /// yields 1024x657 for each.
        /// </summary>
        private void ROI_Resize(object sender, EventArgs e)
        {
            // Skips resizes raised before the control has been placed on a form.
            if (this.Parent == null) return;
            MainForm form=MainForm.getMainForm();
            this.Size = form.ClientSize;
            
            
            Size size = this.ClientSize;
            size.Height -= topBanner.Height;
            tabROI.Size = size;
            Inventory.Size = size;
            Facility.Size = size;
            Investment.Size = size;
            Labor.Size = size;
            Maintenance.Size = size;
            Productivity.Size = size;
            Safety.Size = size;
        }
        private void tabLabor_Resize(object sender, EventArgs e)
        {
            tabLabor.Size = tabROI.ClientSize;
        }
        /// <summary>
        /// After time spent on the Investment page, every tab is reloaded from the data and
        /// recalculated.
        /// </summary>
        void tabInvestment_Leave(object sender, EventArgs e)
        {
            UpdateAllTabs();
        }
     
    /// <summary>
    /// When the screen is shown, all tabs are recalculated and then the selected one again. If
    /// Summary is selected, it is rebuilt, which runs a second full refresh inside UpdateSummary.
    /// </summary>
    void tabROI_VisibleChanged(object sender, EventArgs e)
        {
            if (this.Visible)
            {
                UpdateAllTabs();
                UpdateVisibleTab();
            }
        }

        private void pbReturn_Click(object sender, EventArgs e)
        {
            // Expects the screen to sit directly inside MainForm and hands control to that
            // parent's ShowMainMenuScreen.
            MainForm form = this.Parent as MainForm;
            form.ShowMainMenuScreen();
        }

        private void pbReturn_MouseEnter(object sender, EventArgs e)
        {
            // Shows the hover image while the pointer is over the link; MouseLeave restores the
            // normal one.
            this.pbReturn.Image = previousDown;
        }

        private void pbReturn_MouseLeave(object sender, EventArgs e)
        {
            this.pbReturn.Image = previousUp;
        }
    }
}
