/*
 * Hosts the cost-of-ownership screen: a tab control with five section editors (Ownership, Energy,
 * Maintenance, Productivity, Safety) and a Summary tab holding one summary panel and one optional
 * note per section, plus a total panel. The constructor builds these child controls after
 * InitializeComponent and places them on their pages. On Load, LoadFromData caches the contact's
 * COO data from the main form and has each editor load its section; SaveToData has each editor
 * write its section back. Selecting the tab tagged "Summary" rebuilds that page by stacking the
 * active sections' panels and notes downward through the shared position field, then summing their
 * totals.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

using C1.Win.C1Chart;
using C1.C1Pdf;




using XMLData;
using XMLCostOfOwnership = XMLData.XMLCostOfOwnership;



namespace LanleNo.CostOfOwnership
{
	/// <summary>
	/// User control that owns the editors and summary panels; it expects to sit directly inside
	/// MainForm and reads all data through MainForm.getMainForm().contact.
	/// </summary>
	public class COO : System.Windows.Forms.UserControl
	{
      /// <summary>
      /// Image indexes into ilTabStatus, assigned to a tab's ImageIndex.
      /// </summary>
      public const int IMAGE_TABNOTUSED = 1;
      public const int IMAGE_TABUSED = 0;
		
		/// <summary>
		/// Normal and hover images for the return link, loaded in the constructor and swapped by
		/// the pbReturn mouse enter and leave handlers.
		/// </summary>
		private Image previousUp;
        private Image previousDown;

        /// <summary>
        /// Cached contact.coo, set in LoadFromData; the Add*Summary methods read their panel
        /// sources from it, so LoadFromData must run before the Summary tab is first built.
        /// </summary>
        private RentaLiaCOO cooData;

    #region Instantiated members
        System.Windows.Forms.TabControl tabCOO;
        private System.Windows.Forms.ImageList ilTabStatus;
        public System.Windows.Forms.PictureBox topBanner;

        // Tab pages for data collection
        private System.Windows.Forms.TabPage tabSummary;
        private System.Windows.Forms.TabPage tabMaintenance;
            public System.Windows.Forms.PictureBox pictureBox1;
            private System.Windows.Forms.PictureBox pictureBox2;
            private System.Windows.Forms.PictureBox pbReturn;
            private System.Windows.Forms.TabPage tabOwnership;
            private System.Windows.Forms.TabPage tabEnergy;
            private COOMaintenance Maintenance;
            private COOProductivity Productivity;
            private COOEnergy Energy;
            private COOSafety Safety;
            private COOOwnership Ownership;
            private COOOwnershipSummary OwnershipSummary;
            private COOEnergySummary EnergySummary;
            private COOMaintenanceSummary MaintenanceSummary;
            private COOProductivitySummary ProductivitySummary;
            private COOSafetySummary SafetySummary;
            private COOTotalSummary TotalSummary;
            private User_Controls.ucNote maintenanceNote;
            private User_Controls.ucNote productivityNote;
            private User_Controls.ucNote energyNote;
            private User_Controls.ucNote safetyNote;
            private User_Controls.ucNote ownershipNote;
            private System.Windows.Forms.Label label1;
            private System.Windows.Forms.TabPage tabProductivity;
            private System.Windows.Forms.TabPage tabSafety;
            /// <summary>
            /// Running vertical offset on the Summary tab. UpdateSummary resets it to
            /// TotalSummary.Height, and each added panel or note moves it down by its own height.
            /// </summary>
            private int position = 0;
    #endregion

    #region Required Designer variable.
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
    #endregion

    #region Construction/Destruction

        public COO()
        {
            // Must come first: the tab pages that the editors are added to below are created
            // inside InitializeComponent.
            InitializeComponent();

            MainForm mainForm = MainForm.getMainForm();

            // Bitmap(Type, string) loads an embedded resource from MainForm's assembly, named
            // relative to that type's namespace.
            previousUp = new Bitmap(mainForm.GetType(), "linkReturn.bmp");
            previousDown = new Bitmap(mainForm.GetType(), "linkReturnRollover.bmp");

            // We want to init all these controls before we start to do anything with them, it is necesary to insert here
            // and not in the INit... function defined bu WinDesigner
            Energy = new COOEnergy();
            Maintenance = new COOMaintenance();
            Productivity = new COOProductivity();
            Ownership = new COOOwnership();
            Safety = new COOSafety();
            EnergySummary = new COOEnergySummary();
            MaintenanceSummary = new COOMaintenanceSummary();
            OwnershipSummary = new COOOwnershipSummary();
            ProductivitySummary = new COOProductivitySummary();
            SafetySummary = new COOSafetySummary();
            TotalSummary = new COOTotalSummary();
            maintenanceNote = new User_Controls.ucNote();
            productivityNote = new User_Controls.ucNote();
            energyNote = new User_Controls.ucNote();
            safetyNote = new User_Controls.ucNote();
            ownershipNote = new User_Controls.ucNote();

            //
            // Energy Usage
            //
            tabEnergy.Controls.Add(Energy);
            // Size is set to the control's current width and height, so each editor keeps its own
            // default size until COO_Resize gives it the tab control's size.
            Energy.BackColor = System.Drawing.Color.Gray;
            Energy.Dock = DockStyle.Top;
            Energy.Location = new System.Drawing.Point(0, 0);
            Energy.Name = "Energy";
            Energy.Size = new System.Drawing.Size(Energy.Width, Energy.Height);
            Energy.TabIndex = 0;

            //
            // Maintenance
            //
            tabMaintenance.Controls.Add(Maintenance);
            Maintenance.BackColor = System.Drawing.Color.Gray;
            Maintenance.Dock = DockStyle.Top;
            Maintenance.Location = new System.Drawing.Point(0, 0);
            Maintenance.Name = "Maintenance";
            Maintenance.Size = new System.Drawing.Size(Maintenance.Width, Maintenance.Height);
            Maintenance.TabIndex = 0;

            //
            // Ownership
            //
            tabOwnership.Controls.Add(Ownership);
            Ownership.BackColor = System.Drawing.Color.Gray;
            Ownership.Dock = DockStyle.Top;
            Ownership.Location = new System.Drawing.Point(0, 0);
            Ownership.Name = "Ownership";
            Ownership.Size = new System.Drawing.Size(Ownership.Width, Ownership.Height);
            Ownership.TabIndex = 0;
            
            //
            // Productivity
            //
            tabProductivity.Controls.Add(Productivity);
            Productivity.BackColor = System.Drawing.Color.Gray;
            Productivity.Dock = DockStyle.Top;
            Productivity.Location = new System.Drawing.Point(0, 0);
            Productivity.Name = "Productivity";
            Productivity.Size = new System.Drawing.Size(Productivity.Width, Productivity.Height);
            Productivity.TabIndex = 0;

            //
            // Safety Tab
            //
            tabSafety.Controls.Add(Safety);
            Safety.BackColor = System.Drawing.Color.Gray;
            Safety.Dock = DockStyle.Top;
            Safety.Location = new System.Drawing.Point(0, 0);
            Safety.Name = "Safety";
            Safety.Size = new System.Drawing.Size(Safety.Width, Safety.Height);
            Safety.TabIndex = 0;
            
            //
            // Summary screen
            //
            tabSummary.Controls.Add(EnergySummary);
            // All summary panels and notes go on the Summary page now, but their final positions
            // and visibility are decided later by UpdateSummary.
            tabSummary.Controls.Add(MaintenanceSummary);
            tabSummary.Controls.Add(ProductivitySummary);
            tabSummary.Controls.Add(OwnershipSummary);
            tabSummary.Controls.Add(SafetySummary);
            

            tabSummary.Controls.Add(TotalSummary);
            tabSummary.Controls.Add(maintenanceNote);
            tabSummary.Controls.Add(productivityNote);
            tabSummary.Controls.Add(energyNote);
            tabSummary.Controls.Add(safetyNote);
            tabSummary.Controls.Add(ownershipNote);


            // Only EnergySummary starts hidden; the other panels keep default visibility until
            // UpdateSummary shows or hides each one.
            EnergySummary.BackColor = System.Drawing.Color.White;
            EnergySummary.Location = new System.Drawing.Point(0, 0);
            EnergySummary.Name = "EnergySummary";
            EnergySummary.Size = new System.Drawing.Size(EnergySummary.Width, EnergySummary.Height);
            EnergySummary.TabIndex = 3;
            EnergySummary.Visible = false;

            ProductivitySummary.BackColor = System.Drawing.Color.White;
            ProductivitySummary.Location = new System.Drawing.Point(0, 0);
            ProductivitySummary.Name = "ProductivitySummary";
            ProductivitySummary.Size = new System.Drawing.Size(ProductivitySummary.Width, ProductivitySummary.Height);
            MaintenanceSummary.TabIndex = 5;

            MaintenanceSummary.BackColor = System.Drawing.Color.White;
            MaintenanceSummary.Location = new System.Drawing.Point(0, 0);
            MaintenanceSummary.Name = "MaintenanceSummary";
            MaintenanceSummary.Size = new System.Drawing.Size(MaintenanceSummary.Width, MaintenanceSummary.Height);
            MaintenanceSummary.TabIndex = 4;

            OwnershipSummary.BackColor = System.Drawing.Color.White;
            OwnershipSummary.Location = new System.Drawing.Point(0, 0);
            OwnershipSummary.Name = "OwnershipSummary";
            OwnershipSummary.Size = new System.Drawing.Size(OwnershipSummary.Width, OwnershipSummary.Height);

            SafetySummary.TabIndex = 6;
            SafetySummary.BackColor = System.Drawing.Color.White;
            SafetySummary.Location = new System.Drawing.Point(0, 0);
            SafetySummary.Name = "SafetySummary";
            SafetySummary.Size = new System.Drawing.Size(SafetySummary.Width, SafetySummary.Height);
            OwnershipSummary.TabIndex = 2;

            TotalSummary.BackColor = System.Drawing.Color.White;
            // Placed to the right of label1, which spans x 8 to 128, so the heading and totals
            // panel sit side by side; section panels begin below it at y = TotalSummary.Height.
            TotalSummary.Location = new System.Drawing.Point(136, 5);
            TotalSummary.Name = "TotalSummary";
            TotalSummary.Size = new System.Drawing.Size(TotalSummary.Width, TotalSummary.Height);
            TotalSummary.TabIndex = 1;

        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Only the designer container is disposed here, and only on an explicit Dispose; the
            // child controls are released through the Controls collection by the base class.
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }
    #endregion

    #region Windows Designer generated code
        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(COO));
            this.topBanner = new System.Windows.Forms.PictureBox();
            this.tabCOO = new System.Windows.Forms.TabControl();
            this.tabOwnership = new System.Windows.Forms.TabPage();
            this.tabEnergy = new System.Windows.Forms.TabPage();
            this.tabMaintenance = new System.Windows.Forms.TabPage();
            this.tabProductivity = new System.Windows.Forms.TabPage();
            this.tabSafety = new System.Windows.Forms.TabPage();
            this.tabSummary = new System.Windows.Forms.TabPage();
            this.label1 = new System.Windows.Forms.Label();
            this.ilTabStatus = new System.Windows.Forms.ImageList(this.components);
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.pictureBox2 = new System.Windows.Forms.PictureBox();
            this.pbReturn = new System.Windows.Forms.PictureBox();
            this.tabCOO.SuspendLayout();
            this.tabSummary.SuspendLayout();
            this.SuspendLayout();
            // 
            // topBanner
            // 
            this.topBanner.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.topBanner.BackColor = System.Drawing.Color.Transparent;
            this.topBanner.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("topBanner.BackgroundImage")));
            this.topBanner.Location = new System.Drawing.Point(56, 0);
            this.topBanner.Name = "topBanner";
            this.topBanner.Size = new System.Drawing.Size(864, 111);
            this.topBanner.TabIndex = 46;
            this.topBanner.TabStop = false;
            // 
            // tabCOO
            // 
            this.tabCOO.Controls.Add(this.tabOwnership);
            this.tabCOO.Controls.Add(this.tabEnergy);
            this.tabCOO.Controls.Add(this.tabMaintenance);
            this.tabCOO.Controls.Add(this.tabProductivity);
            this.tabCOO.Controls.Add(this.tabSafety);
            this.tabCOO.Controls.Add(this.tabSummary);
            this.tabCOO.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tabCOO.ImageList = this.ilTabStatus;
            this.tabCOO.Location = new System.Drawing.Point(0, 111);
            this.tabCOO.Name = "tabCOO";
            this.tabCOO.SelectedIndex = 0;
            this.tabCOO.Size = new System.Drawing.Size(920, 457);
            this.tabCOO.TabIndex = 52;
            this.tabCOO.SelectedIndexChanged += new System.EventHandler(this.tabCOO_SelectedIndexChanged);
            // 
            // tabOwnership
            // 
            this.tabOwnership.BackColor = System.Drawing.Color.Gray;
            this.tabOwnership.Location = new System.Drawing.Point(4, 23);
            this.tabOwnership.Name = "tabOwnership";
            this.tabOwnership.Size = new System.Drawing.Size(912, 430);
            this.tabOwnership.TabIndex = 3;
            this.tabOwnership.Tag = "Ownership";
            this.tabOwnership.Text = "Ownership";
            this.tabOwnership.Click += new System.EventHandler(this.tabOwnership_Click);
            // 
            // tabEnergy
            // 
            this.tabEnergy.BackColor = System.Drawing.Color.Gray;
            this.tabEnergy.Location = new System.Drawing.Point(4, 23);
            this.tabEnergy.Name = "tabEnergy";
            this.tabEnergy.Size = new System.Drawing.Size(912, 430);
            this.tabEnergy.TabIndex = 8;
            this.tabEnergy.Tag = "Energy";
            this.tabEnergy.Text = "Energy";
            // 
            // tabMaintenance
            // 
            this.tabMaintenance.BackColor = System.Drawing.Color.Gray;
            this.tabMaintenance.Location = new System.Drawing.Point(4, 23);
            this.tabMaintenance.Name = "tabMaintenance";
            this.tabMaintenance.Size = new System.Drawing.Size(912, 430);
            this.tabMaintenance.TabIndex = 5;
            this.tabMaintenance.Tag = "Maintenance";
            this.tabMaintenance.Text = "Maintenance";
            // 
            // tabProductivity
            // 
            this.tabProductivity.BackColor = System.Drawing.Color.Gray;
            this.tabProductivity.Location = new System.Drawing.Point(4, 23);
            this.tabProductivity.Name = "tabProductivity";
            this.tabProductivity.Size = new System.Drawing.Size(912, 430);
            this.tabProductivity.TabIndex = 10;
            this.tabProductivity.Tag = "Productivity";
            this.tabProductivity.Text = "Productivity";
            this.tabProductivity.ToolTipText = "Calculate the cost of productivity lost due to use of IC vehicles";
            // 
            // tabSafety
            // 
            this.tabSafety.BackColor = System.Drawing.Color.Gray;
            this.tabSafety.Location = new System.Drawing.Point(4, 23);
            this.tabSafety.Name = "tabSafety";
            this.tabSafety.Size = new System.Drawing.Size(912, 430);
            this.tabSafety.TabIndex = 11;
            this.tabSafety.Tag = "Safety";
            this.tabSafety.Text = "Safety";
            // 
            // tabSummary
            // 
            this.tabSummary.AutoScroll = true;
            this.tabSummary.BackColor = System.Drawing.Color.Gray;
            this.tabSummary.Controls.Add(this.label1);
            this.tabSummary.Location = new System.Drawing.Point(4, 23);
            this.tabSummary.Name = "tabSummary";
            this.tabSummary.Size = new System.Drawing.Size(912, 430);
            this.tabSummary.TabIndex = 1;
            this.tabSummary.Tag = "Summary";
            this.tabSummary.Text = "Summary";
            this.tabSummary.ToolTipText = "Summary of ROI Savings";
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Location = new System.Drawing.Point(8, 24);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(120, 56);
            this.label1.TabIndex = 1;
            this.label1.Text = "Cost of Ownership";
            // 
            // ilTabStatus
            // 
            this.ilTabStatus.ImageSize = new System.Drawing.Size(16, 16);
            this.ilTabStatus.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilTabStatus.ImageStream")));
            this.ilTabStatus.TransparentColor = System.Drawing.Color.Transparent;
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("pictureBox1.BackgroundImage")));
            this.pictureBox1.Dock = System.Windows.Forms.DockStyle.Top;
            this.pictureBox1.Location = new System.Drawing.Point(0, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(920, 111);
            this.pictureBox1.TabIndex = 53;
            this.pictureBox1.TabStop = false;
            // 
            // pictureBox2
            // 
            this.pictureBox2.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox2.Image")));
            this.pictureBox2.Location = new System.Drawing.Point(0, 16);
            this.pictureBox2.Name = "pictureBox2";
            this.pictureBox2.Size = new System.Drawing.Size(208, 48);
            this.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pictureBox2.TabIndex = 55;
            this.pictureBox2.TabStop = false;
            // 
            // pbReturn
            // 
            this.pbReturn.Image = ((System.Drawing.Image)(resources.GetObject("pbReturn.Image")));
            this.pbReturn.Location = new System.Drawing.Point(8, 64);
            this.pbReturn.Name = "pbReturn";
            this.pbReturn.Size = new System.Drawing.Size(150, 34);
            this.pbReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pbReturn.TabIndex = 56;
            this.pbReturn.TabStop = false;
            this.pbReturn.Click += new System.EventHandler(this.pbReturn_Click);
            this.pbReturn.MouseEnter += new System.EventHandler(this.pbReturn_MouseEnter);
            this.pbReturn.MouseLeave += new System.EventHandler(this.pbReturn_MouseLeave);
            // 
            // COO
            // 
            this.BackColor = System.Drawing.SystemColors.ControlDark;
            this.Controls.Add(this.pbReturn);
            this.Controls.Add(this.pictureBox2);
            this.Controls.Add(this.tabCOO);
            this.Controls.Add(this.topBanner);
            this.Controls.Add(this.pictureBox1);
            this.Name = "COO";
            this.Size = new System.Drawing.Size(920, 568);
            this.Resize += new System.EventHandler(this.COO_Resize);
            this.Load += new System.EventHandler(this.COO_Load);
            this.MouseEnter += new System.EventHandler(this.COO_MouseEnter);
            this.MouseLeave += new System.EventHandler(this.COO_MouseLeave);
            this.tabCOO.ResumeLayout(false);
            this.tabSummary.ResumeLayout(false);
            this.ResumeLayout(false);

        }
    #endregion


    private void COO_Load(object sender, System.EventArgs e)
    {
        // Data is loaded before sizing so the editors are filled when the control first shows.
        LoadFromData();

        // The tab control gets the space below the banner; with the designer size 920x568 and a
        // 111-high banner this gives 920x457, the same size InitializeComponent set.
        Size clientSize = ClientSize;
        clientSize.Height -= topBanner.Height;
        tabCOO.Size = clientSize;
    }

    #region Public Methods

    /// <summary>
    /// Asks each section editor to write its own values back; the order is Maintenance, Energy,
    /// Ownership, Productivity, Safety, and this control stores nothing itself.
    /// </summary>
    public void SaveToData()
    {
        MainForm mainForm = MainForm.getMainForm();

        // go through the tabs to store them all
        Maintenance.SaveToData();
        Energy.SaveToData();
        Ownership.SaveToData();
        Productivity.SaveToData();
        Safety.SaveToData();
    }

    /// <summary>
    /// Refreshes the cached cooData first, so later summary builds read the current contact, then
    /// has each editor load its own section.
    /// </summary>
    public void LoadFromData()
    {
        MainForm mainForm = MainForm.getMainForm();
        cooData = mainForm.contact.coo;
        Maintenance.LoadFromData();
        Energy.LoadFromData();
        Ownership.LoadFromData();
        Productivity.LoadFromData();
        Safety.LoadFromData();
    }

    private void COO_MouseEnter(object sender, System.EventArgs e)
    {
    }

    private void COO_MouseLeave(object sender, System.EventArgs e)
    {
    }


    /// <summary>
    /// ImageIndex -1 means the tab has no image yet; only then is the "used" image set, so a tab
    /// that already has an image keeps it.
    /// </summary>
    private void CheckImageOnTab(System.Windows.Forms.TabPage tab)
    {
        if (tab.ImageIndex == -1)
        {
            tab.ImageIndex = IMAGE_TABUSED;
        }
    }
    #endregion

        /// <summary>
        /// The Summary page is found by its Tag rather than its index, so reordering the pages does
        /// not break this check. It relies on a tab being selected and on every page having a Tag,
        /// which InitializeComponent sets for all six.
        /// </summary>
        private void tabCOO_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (tabCOO.TabPages[tabCOO.SelectedIndex].Tag.ToString() == "Summary")
            {
                UpdateSummary();
            }
        }

        /// <summary>
        /// Rebuilds the Summary page top to bottom in a fixed order: Ownership, Energy,
        /// Maintenance, Productivity, Safety. An active section is placed at position and moves it
        /// down; an inactive one is hidden and leaves no gap. For example, if TotalSummary is 100
        /// high and Ownership's panel is 150 high with no note, Energy lands at y 250. Totals are
        /// summed last, after every panel has been given its source.
        /// </summary>
        private void UpdateSummary()
        {
            MainForm mainForm = MainForm.getMainForm();

            // Reset on every build so that repeated visits to the Summary tab do not push the
            // panels further down.
            position = TotalSummary.Height;
            if (Ownership.Active) AddOwnershipSummary(mainForm.contact.coo.Ownership);
            else HideOwnershipSummary();

            if (Energy.Active) AddEnergySummary(mainForm.contact.coo.Energy);
            else HideEnergySummary();

            if (Maintenance.Active) AddMaintenanceSummary(mainForm.contact.coo.Maintenance);
            else HideMaintenanceSummary();
            if (Productivity.Active) AddProductivitySummary(mainForm.contact.coo.Productivity);
            else HideProductivitySummary();

            if (Safety.Active) AddSafetySummary(mainForm.contact.coo.Safety);
            else HideSafetySummary();
            UpdateTotalSummary();
        }

        /// <summary>
        /// Sizes the tab control to the owning COO's client area minus the banner, then sizes each
        /// page to the tab control's client area. It checks this.Parent but casts tabCOO.Parent, so
        /// it assumes tabCOO sits directly inside a COO.
        /// </summary>
        private void tabCOO_Resize(object sender, System.EventArgs e)
        {
            if (this.Parent == null) return;

            COO owner = tabCOO.Parent as COO;
            Size clientSize = owner.ClientSize;
            clientSize.Height -= owner.topBanner.Height;
            tabCOO.Size = clientSize;

            foreach (TabPage tab in tabCOO.TabPages)
            {
                tab.Size = tabCOO.ClientSize;
            }
        }

        /// <summary>
        /// Makes this control fill the main form's client area, then gives the tab control and all
        /// five editors the area below the banner. The editors get the tab control's full size, not
        /// a page's inner client size. The Parent check skips resizes that happen before the
        /// control is placed on a form.
        /// </summary>
        private void COO_Resize(object sender, EventArgs e)
        {
            if (this.Parent == null) return;

            MainForm mainForm = MainForm.getMainForm();
            this.Size = mainForm.ClientSize;
            Size clientSize = this.ClientSize;
            clientSize.Height -= topBanner.Height;
            tabCOO.Size = clientSize;
            Maintenance.Size = clientSize;
            Productivity.Size = clientSize;
            Energy.Size = clientSize;
            Safety.Size = clientSize;
            Ownership.Size = clientSize;

        }

        private void pbReturn_Click(object sender, System.EventArgs e)
        {
            // The as-cast gives null unless the direct parent is MainForm, so this handler depends
            // on that placement.
            MainForm mainForm = this.Parent as MainForm;
            mainForm.ShowMainMenuScreen();
        }

        private void pbReturn_MouseEnter(object sender, System.EventArgs e)
        {
            // Swaps in the hover image; pbReturn_MouseLeave restores the normal one.
            pbReturn.Image = previousDown;
        }

        private void pbReturn_MouseLeave(object sender, System.EventArgs e)
        {
            pbReturn.Image = previousUp;
        }

        private void tabOwnership_Click(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Places the panel at the current offset and moves the offset down by the panel's height.
        /// It then passes the vehicle count and the cached Ownership section to the panel. The note
        /// flag and text come from the data argument, while the panel source comes from cooData.
        /// When the note is used, it is indented 5 px and the offset moves by the height AddNote
        /// returns.
        /// </summary>
        private void AddOwnershipSummary(XMLCostOfOwnership.COOOwnershipData data)
        {
            OwnershipSummary.Location = new System.Drawing.Point(0, position);
            position = position + OwnershipSummary.Height;
            OwnershipSummary.Visible = true;

            MainForm mainForm = MainForm.getMainForm();
            OwnershipSummary.SetNumVehicles = mainForm.contact.NumVehicles;
            OwnershipSummary.SetSource = cooData.Ownership;

            if (data.Detail.UseNoteInSummary)
            {
                ownershipNote.Location = new System.Drawing.Point(5, position);
                position = position + ownershipNote.AddNote(data.Detail.Note);
                ownershipNote.Visible = true;
            }
            else ownershipNote.Visible = false;


        }
        /// <summary>
        /// Same layout steps as AddOwnershipSummary for the Energy section and its note.
        /// </summary>
        private void AddEnergySummary(XMLCostOfOwnership.COOEnergyData data)
        {
                    EnergySummary.Location = new System.Drawing.Point(0, position);
                    position = position + EnergySummary.Height;
                    EnergySummary.Visible = true;

                    MainForm mainForm = MainForm.getMainForm();
                    EnergySummary.SetNumVehicles = mainForm.contact.NumVehicles;
                    EnergySummary.SetSource = cooData.Energy;
                    if (data.Detail.UseNoteInSummary)
                    {
                        energyNote.Location = new System.Drawing.Point(5, position);
                        position = position + energyNote.AddNote(data.Detail.Note);
                        energyNote.Visible = true;
                    }
                    else energyNote.Visible = false;

        }

        /// <summary>
        /// Same layout steps as AddOwnershipSummary for the Maintenance section and its note.
        /// </summary>
        private void AddMaintenanceSummary(XMLCostOfOwnership.COOMaintenanceData data)
        {
            MaintenanceSummary.Location = new System.Drawing.Point(0, position);
            position = position + MaintenanceSummary.Height;
            MaintenanceSummary.Visible = true;

            MainForm mainForm = MainForm.getMainForm();
            MaintenanceSummary.SetNumVehicles = mainForm.contact.NumVehicles;
            MaintenanceSummary.SetSource = cooData.Maintenance;
            if (data.Detail.UseNoteInSummary)
            {
                maintenanceNote.Location = new System.Drawing.Point(5, position);
                position = position + maintenanceNote.AddNote(data.Detail.Note);
                maintenanceNote.Visible = true;
            }
            else maintenanceNote.Visible = false;
        }

        /// <summary>
        /// Same layout steps as AddOwnershipSummary for the Productivity section and its note.
        /// </summary>
        private void AddProductivitySummary(XMLCostOfOwnership.COOProductivityData data)
        {
            ProductivitySummary.Location = new System.Drawing.Point(0, position);
            position = position + ProductivitySummary.Height;
            ProductivitySummary.Visible = true;

            MainForm mainForm = MainForm.getMainForm();
            ProductivitySummary.SetNumVehicles = mainForm.contact.NumVehicles;
            ProductivitySummary.SetSource = cooData.Productivity;

            if (data.Detail.UseNoteInSummary)
            {
                productivityNote.Location = new System.Drawing.Point(5, position);
                position = position + productivityNote.AddNote(data.Detail.Note);
                productivityNote.Visible = true;
            }
            else productivityNote.Visible = false;

        }

        /// <summary>
        /// Same layout steps as AddOwnershipSummary for the Safety section and its note.
        /// </summary>
        private void AddSafetySummary(XMLCostOfOwnership.COOSafetyData data)
        {

            SafetySummary.Location = new System.Drawing.Point(0, position);
            position = position + SafetySummary.Height;
            SafetySummary.Visible = true;

            MainForm mainForm = MainForm.getMainForm();
            SafetySummary.SetNumVehicles = mainForm.contact.NumVehicles;
            SafetySummary.SetSource = cooData.Safety;

            if (data.Detail.UseNoteInSummary)
            {
                safetyNote.Location = new System.Drawing.Point(5, position);
                position = position + safetyNote.AddNote(data.Detail.Note);
                safetyNote.Visible = true;
            }
            else safetyNote.Visible = false;


        }

        /// <summary>
        /// The panel and its note are hidden together, so a note from an earlier build cannot stay
        /// visible once its section is inactive.
        /// </summary>
        private void HideSafetySummary()
        {
            SafetySummary.Visible = false;
            safetyNote.Visible = false;
        }

        private void HideOwnershipSummary()
        {
            OwnershipSummary.Visible = false;
            ownershipNote.Visible = false;
        }

        private void HideEnergySummary()
        {
            EnergySummary.Visible = false;
            energyNote.Visible = false;
        }

        private void HideMaintenanceSummary()
        {
                MaintenanceSummary.Visible = false;
                maintenanceNote.Visible = false;
        }

        private void HideProductivitySummary()
        {
                ProductivitySummary.Visible = false;
                productivityNote.Visible = false;
        }

        /// <summary>
        /// Reads icTotal and fcTotal from the five section panels, so it must run after the Add and
        /// Hide calls in UpdateSummary have set their sources.
        /// </summary>
        private void UpdateTotalSummary()
        {
            // All five sections are added together; a hidden section's totals are 0. Both icTotal
            // and fcTotal are set before Recalc runs.
            TotalSummary.icTotal = ProductivitySummary.icTotal + SafetySummary.icTotal + EnergySummary.icTotal + MaintenanceSummary.icTotal
                + OwnershipSummary.icTotal;
            TotalSummary.fcTotal = ProductivitySummary.fcTotal + SafetySummary.fcTotal + EnergySummary.fcTotal + MaintenanceSummary.fcTotal
                + OwnershipSummary.fcTotal;
            TotalSummary.Recalc();
        }
	}
}
