/*
 * Runs the single top-level window of a desktop sales tool: it holds one contact data object in
 * `contact`, builds the screen controls that edit it, and routes the File menu through open, save,
 * new, email, print, preview and PDF output. Loading parses a file into a new data object, then
 * ManualRemove, ManualInitialize and ResetAllForms rebuild every screen from it. Saving first
 * calls SaveToData to copy screen values back into `contact`. Per-user settings and the
 * recent-project list live in a registry key under HKCU\Software. Other code reaches the form
 * through the static getMainForm and calls its Change and Refresh methods to make screens reload,
 * while the `dirty` flag drives every save prompt.
 */
namespace LanleNo
{
	using PritatorChargers;
	using System.Windows.Forms;
	using System;
	using System.Reflection;
	using System.Drawing;
	using System.Drawing.Imaging;
	using System.Diagnostics;
	using RentaLiaLicensing;
	using System.Collections;
	using LanleNo.Forms;
  using Microsoft.Win32;

	using LanleNo.User_Classes;
	using LanleNo.PritatorChargers;
	using System.Security.Principal;
	using System.Security.AccessControl;



	/// <summary>
	/// Pritator PowerView
  /// Process :
  ///   Customer Information Screen
  ///    Customer Sets vehicle count 
  ///   ROI or COO Screen
  ///    Customer Sets vehicle battery and comparative costs.
  ///   Vehicle Summary
  ///    Customer Can Create Multiple Tabs for different batteries.
  ///    
  ///    Customer can use "Copy vehicle" in the handling screen to copy the majority of battery parameters.
  ///  
  /// 
  ///  Shift Schedule XML Storage Key Values
  /// 
  /// (below, Y indicates Sunday through Saturday)
  /// 
  /// non-shift : rotating_shift : 0 = normal shift, 1 = rotating shift
  /// 
  /// unevenshifts[Y]_used : bool false = don't use the info, true = use it - 0 for consistent operation,  
  ///   1 for uneven shifts by day of week, 
  ///   2 for Semi Dynamic, and 3 For Fully Dynamic.
  ///   
  /// shifts[Y] : int - how many shifts operate a given day of the week
  /// 
  /// hours_shift[Y] : double - how many hours per shift
  /// 
  /// hours_wait[Y] : double - according to helpfiles, if operating semi or fully dynamically, how long it takes the 
  ///    operator to get the truck into the change out chain.  Always times the number of shifts.
  ///    
  /// shiftchange[Y] : double - The time the operator has to get the vehicle off the shift by changing it out.
  /// 
  /// quickcharge[Y] = the time needed to quick charge
  /// 
  /// IMPORTANT!!!  Always multiply the shift change and the quickcharge by the number of shifts to get the true amount!
  ///   
	/// </summary>
	public class MainForm : System.Windows.Forms.Form
	{
    public const int IMAGE_TABNOTUSED = 1;
    public const int IMAGE_TABUSED = 0;

    /// <summary>
    /// File-name constants for the FQ_ path properties below; all but LICENSEFILE_AUTODATEEXTENSION
    /// are joined to CommonDataPath, and that one is joined to the startup folder.
    /// </summary>
    public const string LICENSEFILE = "fastlook.lic";
    public const string LICENSEFILE_TEMP = "fastlook_temp.lic";
    public const string LICENSEFILE_EXPDATE = "fastlook_ed.lic";
    public const string PCKEYFILE = "fastlook.pin";
    public const string LICENSEFILE_AUTODATEEXTENSION = "fastlookextension.lic";

    /// <summary>
    /// Selects the suffix GetPDFFileName appends to a base name, such as " - roi" for ROI.
    /// </summary>
    private enum OutputType { Proposal, ROI, Feasibility, Recommendation, Customer }

    /// <summary>
    /// ShowScreen stores the chosen value in CurrentScreen, but only MainMenu, FinROI, FinCOO,
    /// Proposal, Customer and VehicleMain make a control visible. Every other value leaves all
    /// screens hidden.
    /// </summary>
    private enum ScreenType
      {
      MainMenu,
      Title,
      FinROI,
      Proposal,
      ShiftSchedule,
      Power,
      Customer,
      Feasibility,
      FeasibilityTest,
      FinCOO,
      FinCostComp,
      VehicleMain,
      VehicleShift,
      VehicleFinancial
      }

		/// <summary>
		/// Set by the constructor to the folder of the running assembly, including the trailing
		/// backslash.
		/// </summary>
		public string strConfigLoc = "";

	  public bool EvaluationStatus = false;

		/// <summary>
		/// Replaced with a new instance every time MainForm_Load runs.
		/// </summary>
		public LanleNo.User_Classes.FastChargeInfo fcInfo;
		/// <summary>
		/// Set by ShowScreen whenever an editing screen is shown, even if nothing is changed, and
		/// cleared after a successful save, a successful load or File New. Open, New, Exit, Closing
		/// and GetPDFName consult it before prompting or saving.
		/// </summary>
		public bool dirty = false;
		public RentaLiaLicensing.FastLookLicense lic = null;
		public string ProgramVariant = "Standard(US)";

		#region pre-release mail variables
		/// <summary>
		/// Parts of the message SendEmailSub builds: the subject prefix and the version marker
		/// placed before the contact's UpdateID, plus the fixed recipient used only for
		/// non-interactive sends.
		/// </summary>
		private const string VersionPre = "PreRelease-";
		private const string MailAddr = "SMTP:contact@sales.example";
		private const string SubjectPre = "CONTACT : ";
		private const string MailName = "FASTware Sales Support";
		/// <summary>
		/// Also names the subkey under HKCU\Software that holds the Salesman, ProjectDirectory,
		/// EnergyDirectory and Projects values.
		/// </summary>
		private const string Manufacturer = "RentaLia Power Technologies, Inc.";
    /// <summary>
    /// Used when the registry holds no salesman name or cannot be read.
    /// </summary>
    private const string DEFAULT_SALESMAN = "SALES CONTACT UNDEFINED";
		/// <summary>
		/// A value of 0 means no mail session is open. SendEmailSub logs on when it finds 0, and
		/// resets it to 0 after logging off on success or on a returned error code.
		/// </summary>
		private int mapiSession;
    public bool expired = false;
    public string Salesman = "";
    /// <summary>
    /// When true, the next SaveData writes the main menu's salesman name to the registry. SaveData
    /// and a successful load both clear it.
    /// </summary>
    public bool SalesmanModified = false;
    private const string SETTINGSSTORE = "settings.txt";
		
    #endregion

		#region Forms
		/// <summary>
		/// Assigned in the constructor before InitializeComponent runs, so getMainForm returns the
		/// form even while its screens are still being built.
		/// </summary>
		private static MainForm singletonMainForm = null;
		/// <summary>
		/// Each suffix is four characters including the dot, which is the length StripFileName and
		/// AttachSuffix cut from the end of a name.
		/// </summary>
		static string ROIFileSuffix = ".fxe";
		static string DefaultModelFileSuffix = ".fxc";
		static string OldDefaultModelFileSuffix = ".xml";

		/// <summary>
		/// Seeded from the first command-line argument. A successful LoadData stores a full path
		/// here, while SplitFileName overwrites it with only the part after the last backslash.
		/// </summary>
		static string fileName = "";
		/// <summary>
		/// Folder part left by SplitFileName, or empty for a bare name. MakeFullName joins it back
		/// onto bare names.
		/// </summary>
		static string filePath = "";
    /// <summary>
    /// Second command-line argument. The constructor matches it against PRINT, PREVIEW and PDF
    /// without regard to case.
    /// </summary>
    static string CommandLineOption = "";

		public Random RandomID = new Random();

		/// <summary>
		/// Set by ResetAllForms. Until then MainForm_Closing closes without asking to save.
		/// </summary>
		private bool ModelLoaded = false;
		public bool SpreadsheetAvailable = false;

		// Screens
		private int CurrentVehicle = 0;
		private ScreenType CurrentScreen;

		#endregion
    public static PritatorModels Chargers = new PritatorModels();

		public static ChargerDefinition StandardCharger = new ChargerDefinition("Standard Rate", 480, 24, 20, true);

		#region "windows variables"
		private System.Windows.Forms.MenuItem menuItem1;
    private System.Windows.Forms.MenuItem mOpen;
    private System.Windows.Forms.MenuItem menuItem5;
    private System.Windows.Forms.MenuItem menuItem7;
    private System.Windows.Forms.MenuItem mExit;
    private System.Windows.Forms.MainMenu mainMenu;
    public System.Windows.Forms.OpenFileDialog openModelFileDialog;
    private System.Windows.Forms.SaveFileDialog saveModelFileDialog;
    private System.Windows.Forms.MenuItem menuItem2;
    private System.ComponentModel.IContainer components;
    private System.Windows.Forms.MenuItem mSave;
    private System.Windows.Forms.MenuItem mPrint;
    private System.Windows.Forms.PrintDialog printDialog;
    private System.Windows.Forms.MenuItem menuItem3;
    private System.Windows.Forms.PrintPreviewDialog printPreviewDialog;
    /// <summary>
    /// The six screen controls are created in ManualInitialize rather than InitializeComponent, and
    /// are disposed and replaced on every load or File New. A reference kept elsewhere across one
    /// of those calls points to a disposed control.
    /// </summary>
    private MainMenuScreen mainMenuScreen;
    private System.Windows.Forms.MenuItem mPrintPreview;
    private LanleNo.ROI.ROIMain roiScreen;
    private LanleNo.User_Controls.Proposal proposalScreen;
    private LanleNo.CostOfOwnership.COO cooScreen;
    /// <summary>
    /// Replaced as a whole on load and on File New. The screens read from it in ResetAllForms and
    /// write back to it in SaveToData.
    /// </summary>
    public LanleNo.XML.RentaLiaData contact;
    private LanleNo.Customer.customer customerScreen;
    private LanleNo.User_Controls.Vehicle vehicle;
    private MenuItem mnuAbout;
    private MenuItem menuItem8;
    private SaveFileDialog savePDFDialog;
    private MenuItem mPDF;
    private MenuItem mPrintProposal;
    private MenuItem mPrintCustomer;
    private MenuItem mPrintROI;
    private MenuItem mPrintFeasibility;
    private MenuItem mPrintRecommendation;
    private MenuItem mPreviewProposal;
    private MenuItem mPreviewROI;
    private MenuItem mPreviewFeasibility;
    private MenuItem mPreviewRecommendation;
    private MenuItem mPreviewCustomer;
    private MenuItem mPDFProposal;
    private MenuItem mPDFROI;
    private MenuItem mPDFFeasibility;
    private MenuItem mPDFRecommendation;
    private MenuItem mPDFCustomer;
    private MenuItem menuItem4;
    private MenuItem mnuUserInformation;
    private MenuItem mnuSendEmail;
    private MenuItem mnuSaveAs;
		#endregion 

		#region Start-up, creation
		#region constructors

		/// <summary>
		/// Order matters here. The singleton and designer controls come first, then a default
		/// contact, then the salesman name from the registry, then an optional file load. A
		/// successful LoadData builds the screens itself, so ManualInitialize runs here only when
		/// nothing was loaded. Command-line tasks run last, once screens exist.
		/// </summary>
		public MainForm()
    {
      System.Reflection.Assembly myAssembly = System.Reflection.Assembly.GetExecutingAssembly();
      strConfigLoc = myAssembly.Location;

      // strip off the name and end up with the executable path
      for (int i = strConfigLoc.Length - 1; i >= 0; i--)
      {
        // For a location such as C:\Tools\App.exe, the scan from the end stops at the last
        // backslash and keeps C:\Tools\. A location with no backslash is kept whole.
        if (strConfigLoc.Substring(i, 1) == "\\")
        {
          strConfigLoc = strConfigLoc.Substring(0, i + 1);
          break;
        }
      }

			bool LoadedInitialContactFile = false;
			mapiSession = 0;

			// Required for Windows Form Designer support
			singletonMainForm = this;

			// Creates the menu and the file, print and PDF dialogs that LoadData and the print
			// commands use below.
			InitializeComponent();

			// A blank contact, so ResetAllForms has data to show when no file is given or the load
			// fails.
			contact = new LanleNo.XML.RentaLiaData();

      // read the stored sales contact name
      try
      {
        // OpenSubKey returns null for a missing key, so an absent Software or manufacturer key
        // makes GetValue throw, and the catch falls back to the default name.
        RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
        keys = keys.OpenSubKey("Software");
        keys = keys.OpenSubKey(Manufacturer);

        Salesman = (string)keys.GetValue("Salesman");
        if (string.IsNullOrEmpty(Salesman)) Salesman = DEFAULT_SALESMAN;

      }
      catch
      {
        Salesman = DEFAULT_SALESMAN;
      }
						
      // Non-empty only when a path was passed on the command line.
      if (fileName != "")
      {
        try
        {
          // With false, no picker is shown unless the file does not exist, in which case LoadData
          // switches to the picker itself. A false result, from cancel or a failed parse, clears
          // the name.
          if (LoadData(false) == false)
          {
            MessageBox.Show("Could not open FASTware Contact Data " + fileName, "File not found",
              MessageBoxButtons.OK, MessageBoxIcon.Warning);

            fileName = "";
          }
          else
            LoadedInitialContactFile = true;
        }
        catch (Exception e)
        {
          MessageBox.Show("Error opening contact : " + e.Message,
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
          fileName = "";
        }
      }

      if (LoadedInitialContactFile == false)
				{
				ManualInitialize();
				ResetAllForms();
				}

      // tasks
      switch (CommandLineOption.ToUpper())
      {
        // Runs after the screens exist; an empty or unknown option does nothing. These paths do
        // not go through PrepareForPrinting, so nothing is saved or recalculated first. PRINT
        // sends straight to ProposalPrinter, while PDF still asks for a target file name.
        case "PRINT":
          PrintProposal(); break;
        case "PREVIEW":
          PreviewProposal(); break;
        case "PDF":
          PrintPDF(); break;
      }

      // Assigned last because a load during construction replaces mainMenuScreen.
      mainMenuScreen.SalesmanName = Salesman;
		}

    /// <summary>
    /// Opens Software for writing and CreateSubKey opens or creates the manufacturer key. A
    /// registry failure is silently ignored, but the contact and the Salesman field are still
    /// updated.
    /// </summary>
    public void SaveSalesman(string sname)
      {
      try
        {
        RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
        keys = keys.OpenSubKey("Software", true);

        keys = keys.CreateSubKey(Manufacturer);
        keys.SetValue("Salesman", sname);
        }
      catch {};

      contact.Salesman = sname;
      Salesman = sname;
      }

    public string ProjectDirectory
      {
      // Returns an empty string if the key cannot be opened, and null if the key exists but has no
      // ProjectDirectory value.
      get
        {
        string ret;
        try
          {
          RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
          keys = keys.OpenSubKey("Software");
          keys = keys.OpenSubKey(Manufacturer, true);
          ret = (string)keys.GetValue("ProjectDirectory");
          }
        catch 
          {
          ret = "";
          }
        return ret;
        }
      set
        {
        // Unlike SaveSalesman, this does not create the manufacturer key. If that key is absent,
        // the write fails inside the try and nothing is stored.
        try
          {
          RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
          keys = keys.OpenSubKey("Software");
          keys = keys.OpenSubKey(Manufacturer, true);
          keys.SetValue("ProjectDirectory", value, RegistryValueKind.String);
          }
        catch {};

        }
      }

    public static string FQ_PCKey
      {
      get
        {
        // When CommonDataPath is empty, this and the other FQ_ paths become a bare backslash
        // followed by the file name.
        return (CommonDataPath + "\\" + PCKEYFILE);
        }
      }

    public static string FQ_LicenseFile
      {
      get
        {
        return (CommonDataPath + "\\" + LICENSEFILE);
        }
      }

    public static string FQ_LicenseFileTemp
      {
      get
        {
        return (CommonDataPath + "\\" + LICENSEFILE_TEMP);
        }
      }

    public static string FQ_AutoExpDate
      {
      get
        {
        return (System.Windows.Forms.Application.StartupPath + "\\" + LICENSEFILE_AUTODATEEXTENSION);
        }
      }

    public static string AutoExtension
      {
      get
        {
        // Returns the whole text of the extension file, or an empty string if the file is missing
        // or cannot be read.
        string ret = string.Empty;

        try
          {
          System.IO.StreamReader sr = new System.IO.StreamReader(FQ_AutoExpDate);
          ret = sr.ReadToEnd();
          sr.Close();
          }
        catch (Exception)
          {

          }
        return ret;
        }
      }

    public static string FQ_ExpDate
      {
      get
        {
        return (CommonDataPath + "\\" + LICENSEFILE_EXPDATE);
        }
      }

    /// <summary>
    /// Path installed versions will look for data.  Local root with installation option for network share.
    /// </summary>
    public static string CommonDataPath
      {
      get
        {
        string ret = string.Empty;
        int pos = -1;

        try
          {
          ret = System.Windows.Forms.Application.CommonAppDataPath;
          string ver = "\\" + System.Windows.Forms.Application.ProductVersion;

          pos = ret.IndexOf(ver);
          if (pos != -1)
            ret = ret.Substring(0, pos);
          }
        catch
          {
          ret = string.Empty;
          }

        return ret;
        }
      }

    /// <summary>
    /// Location of Energy Database assuming it's found
    /// </summary>
    public string EnergyDirectory
      {
      get
        {
        // Same rules as ProjectDirectory: empty on any failure, null when the value is absent, and
        // the setter does not create the key.
        string ret;
        try
          {
          RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
          keys = keys.OpenSubKey("Software");
          keys = keys.OpenSubKey(Manufacturer);
          ret = (string)keys.GetValue("EnergyDirectory");
          }
        catch 
          {
          ret = "";
          }
        return ret;
        }
      set
        {

        try
          {
          RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
          keys = keys.OpenSubKey("Software");
          keys = keys.OpenSubKey(Manufacturer, true);
          keys.SetValue("EnergyDirectory", value, RegistryValueKind.String);
          }
        catch {};
        }
      }

    /// <summary>
    /// Adds a fresh set of six screen controls to Controls. LoadData and mNew_Click call
    /// ManualRemove first to take out the previous set. The progress window only reports
    /// construction steps. Controls are created between SuspendLayout and ResumeLayout so that
    /// their property changes cause no intermediate layout.
    /// </summary>
    private void ManualInitialize()
    {
      Forms.LoadingSystem loading = new Forms.LoadingSystem();
      loading.Show();
      loading.Start();
      loading.PercentComplete(10);
			this.SuspendLayout();
			roiScreen = new LanleNo.ROI.ROIMain();
      loading.PercentComplete(20);
      proposalScreen = new LanleNo.User_Controls.Proposal();
      loading.PercentComplete(30);
      customerScreen = new LanleNo.Customer.customer();
      loading.PercentComplete(40);
			mainMenuScreen = new LanleNo.MainMenuScreen();
      loading.PercentComplete(50);
      vehicle = new LanleNo.User_Controls.Vehicle();
      loading.PercentComplete(90);
      cooScreen = new LanleNo.CostOfOwnership.COO();
      loading.PercentComplete(100);
      loading.Loaded();
			// 
			// customer
			// 
			mainMenuScreen.BackColor = System.Drawing.Color.Gray;
			mainMenuScreen.Dock = System.Windows.Forms.DockStyle.Fill;
			mainMenuScreen.Location = new System.Drawing.Point(0, 0);
			mainMenuScreen.Name = "mainMenuScreen";
			mainMenuScreen.Size = new System.Drawing.Size(928, 749);
			mainMenuScreen.TabIndex = 0;
      // The handler attached here is empty.
      mainMenuScreen.Load += new EventHandler(mainMenuScreen_Load);
			
			// 
			// roiScreen
			// 
			roiScreen.BackColor = System.Drawing.SystemColors.ControlDarkDark;
			roiScreen.Dock = System.Windows.Forms.DockStyle.Fill;
			roiScreen.Location = new System.Drawing.Point(0, 0);
			roiScreen.Name = "roiScreen";
			roiScreen.Size = new System.Drawing.Size(928, 608);
			roiScreen.TabIndex = 3;
			// ROI and COO start hidden. ShowScreen later decides which single screen is visible.
			roiScreen.Visible = false;
      // roiScreen_Load and cooScreen_Load size the screen to the form's client area when the
      // control first loads.
      roiScreen.Load +=new EventHandler(roiScreen_Load);
			// 
			// proposal
			// 
			proposalScreen.BackColor = System.Drawing.SystemColors.ControlDark;
			proposalScreen.Dock = System.Windows.Forms.DockStyle.Fill;
			proposalScreen.Location = new System.Drawing.Point(0, 0);
			proposalScreen.Name = "proposalScreen";
			proposalScreen.Size = new System.Drawing.Size(856, 608);
			proposalScreen.TabIndex = 4;
			// 
			// customerScreen
			// 
			customerScreen.BackColor = System.Drawing.Color.Gray;
			customerScreen.Dock = System.Windows.Forms.DockStyle.Fill;
			customerScreen.Location = new System.Drawing.Point(0, 0);
			customerScreen.Name = "customerScreen";
			customerScreen.Size = new System.Drawing.Size(856, 608);
			customerScreen.TabIndex = 2;

			// 
			// cooScreen
			// 
			cooScreen.BackColor = System.Drawing.SystemColors.ControlDarkDark;
			cooScreen.Dock = System.Windows.Forms.DockStyle.Fill;
			cooScreen.Location = new System.Drawing.Point(0, 0);
			cooScreen.Name = "cooScreen";
			cooScreen.Size = new System.Drawing.Size(928, 608);
			cooScreen.TabIndex = 6;
			cooScreen.Visible = false;
      cooScreen.Load +=new EventHandler(cooScreen_Load);
			// 
			// vehicle
			// 
			vehicle.BackColor = System.Drawing.Color.Gray;
			// The vehicle screen docks to the top and scrolls, while the other screens fill the
			// form.
			vehicle.Dock = System.Windows.Forms.DockStyle.Top;
			vehicle.AutoScroll = true;
			vehicle.Location = new System.Drawing.Point(0, 0);
			vehicle.Name = "vehicle";
			
			// 
			// MainForm
			// 
			this.Controls.Add(customerScreen);
			this.Controls.Add(proposalScreen);
			this.Controls.Add(roiScreen);
			this.Controls.Add(mainMenuScreen);
			this.Controls.Add(cooScreen);
			this.Controls.Add(vehicle);
      // Passing false skips an immediate layout pass; the next layout applies the docking set
      // above.
      this.ResumeLayout(false);
    }

    /// <summary>
    /// Detaches and disposes the current screens. An exception at any step, for example when a
    /// screen field is still null, abandons the remaining steps and is swallowed.
    /// </summary>
    private void ManualRemove()
    {
      try
      {
      this.Controls.Remove(customerScreen);
      this.Controls.Remove(proposalScreen);
      this.Controls.Remove(roiScreen);
      this.Controls.Remove(cooScreen);
      this.Controls.Remove(mainMenuScreen);
      this.Controls.Remove(vehicle);
      roiScreen.Dispose();
      cooScreen.Dispose();
      proposalScreen.Dispose();
      customerScreen.Dispose();
      mainMenuScreen.Dispose();
      vehicle.Dispose();
    }
      catch (Exception)
      {

      }
  }

		/// <summary>
		/// Returns the most recently constructed form, which printers and other screens use to
		/// reach `contact`.
		/// </summary>
		public static MainForm getMainForm()
		{
			return singletonMainForm;
		}

		#endregion
		#endregion

		

		/// <summary>
		/// Returns the current instance, which changes after each load or File New.
		/// </summary>
		public MainMenuScreen getMainMenuScreen()
		{
			return mainMenuScreen;
		}
		#region cleaning up
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only designer components are disposed here. The screen controls are children in
			// Controls and are disposed with the form by base.Dispose.
			if( disposing )
			{
				if ( components != null )
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion

		#region Windows Form Designer generated code
		/// <summary>
		/// This as called which sets the necessary properties for this page
		/// </summary>
		private void InitializeComponent()
		{
      this.components = new System.ComponentModel.Container();
      System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
      this.mainMenu = new System.Windows.Forms.MainMenu( this.components );
      this.menuItem1 = new System.Windows.Forms.MenuItem();
      this.menuItem3 = new System.Windows.Forms.MenuItem();
      this.mOpen = new System.Windows.Forms.MenuItem();
      this.menuItem5 = new System.Windows.Forms.MenuItem();
      this.mSave = new System.Windows.Forms.MenuItem();
      this.mnuSaveAs = new System.Windows.Forms.MenuItem();
      this.menuItem8 = new System.Windows.Forms.MenuItem();
      this.mnuSendEmail = new System.Windows.Forms.MenuItem();
      this.menuItem2 = new System.Windows.Forms.MenuItem();
      this.mPrint = new System.Windows.Forms.MenuItem();
      this.mPrintProposal = new System.Windows.Forms.MenuItem();
      this.mPrintROI = new System.Windows.Forms.MenuItem();
      this.mPrintFeasibility = new System.Windows.Forms.MenuItem();
      this.mPrintRecommendation = new System.Windows.Forms.MenuItem();
      this.mPrintCustomer = new System.Windows.Forms.MenuItem();
      this.mPrintPreview = new System.Windows.Forms.MenuItem();
      this.mPreviewProposal = new System.Windows.Forms.MenuItem();
      this.mPreviewROI = new System.Windows.Forms.MenuItem();
      this.mPreviewFeasibility = new System.Windows.Forms.MenuItem();
      this.mPreviewRecommendation = new System.Windows.Forms.MenuItem();
      this.mPreviewCustomer = new System.Windows.Forms.MenuItem();
      this.mPDF = new System.Windows.Forms.MenuItem();
      this.mPDFProposal = new System.Windows.Forms.MenuItem();
      this.mPDFROI = new System.Windows.Forms.MenuItem();
      this.mPDFFeasibility = new System.Windows.Forms.MenuItem();
      this.mPDFRecommendation = new System.Windows.Forms.MenuItem();
      this.mPDFCustomer = new System.Windows.Forms.MenuItem();
      this.menuItem7 = new System.Windows.Forms.MenuItem();
      this.mExit = new System.Windows.Forms.MenuItem();
      this.menuItem4 = new System.Windows.Forms.MenuItem();
      this.mnuUserInformation = new System.Windows.Forms.MenuItem();
      this.mnuAbout = new System.Windows.Forms.MenuItem();
      this.openModelFileDialog = new System.Windows.Forms.OpenFileDialog();
      this.saveModelFileDialog = new System.Windows.Forms.SaveFileDialog();
      this.printDialog = new System.Windows.Forms.PrintDialog();
      this.printPreviewDialog = new System.Windows.Forms.PrintPreviewDialog();
      this.savePDFDialog = new System.Windows.Forms.SaveFileDialog();
      this.SuspendLayout();
      // 
      // mainMenu
      // 
      this.mainMenu.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItem1,
            this.menuItem4,
            this.mnuAbout});
      // 
      // menuItem1
      // 
      this.menuItem1.Index = 0;
      this.menuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItem3,
            this.mOpen,
            this.menuItem5,
            this.mSave,
            this.mnuSaveAs,
            this.menuItem8,
            this.menuItem2,
            this.mPrint,
            this.mPrintPreview,
            this.mPDF,
            this.menuItem7,
            this.mExit});
      this.menuItem1.Text = "&File";
      // 
      // menuItem3
      // 
      this.menuItem3.Index = 0;
      this.menuItem3.Text = "&New";
      this.menuItem3.Click += new System.EventHandler(this.mNew_Click);
      // 
      // mOpen
      // 
      this.mOpen.Index = 1;
      this.mOpen.Text = "&Open...";
      this.mOpen.Click += new System.EventHandler(this.mOpen_Click);
      // 
      // menuItem5
      // 
      this.menuItem5.Index = 2;
      this.menuItem5.Text = "-";
      // 
      // mSave
      // 
      this.mSave.Index = 3;
      this.mSave.Text = "&Save...";
      this.mSave.Click += new System.EventHandler(this.mSave_Click);
      // 
      // mnuSaveAs
      // 
      this.mnuSaveAs.Index = 4;
      this.mnuSaveAs.Text = "Save &As";
      this.mnuSaveAs.Click += new System.EventHandler(this.mnuSaveAs_Click);
      // 
      // menuItem8
      // 
      this.menuItem8.Index = 5;
      this.menuItem8.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mnuSendEmail});
      this.menuItem8.Text = "Send To ....";
      this.menuItem8.Visible = false;
      // 
      // mnuSendEmail
      // 
      this.mnuSendEmail.Index = 0;
      this.mnuSendEmail.Text = "Email Recipient";
      this.mnuSendEmail.Click += new System.EventHandler(this.mnuSendEmail_Click);
      // 
      // menuItem2
      // 
      this.menuItem2.Index = 6;
      this.menuItem2.Text = "-";
      // 
      // mPrint
      // 
      this.mPrint.Index = 7;
      this.mPrint.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mPrintProposal,
            this.mPrintROI,
            this.mPrintFeasibility,
            this.mPrintRecommendation,
            this.mPrintCustomer});
      this.mPrint.Text = "&Print";
      this.mPrint.Click += new System.EventHandler(this.mPrint_Click);
      // 
      // mPrintProposal
      // 
      this.mPrintProposal.Index = 0;
      this.mPrintProposal.Text = "&Proposal";
      this.mPrintProposal.Click += new System.EventHandler(this.mPrintProposal_Click);
      // 
      // mPrintROI
      // 
      this.mPrintROI.Index = 1;
      this.mPrintROI.Text = "F&inancial";
      this.mPrintROI.Click += new System.EventHandler(this.mPrintROI_Click);
      // 
      // mPrintFeasibility
      // 
      this.mPrintFeasibility.Index = 2;
      this.mPrintFeasibility.Text = "&Feasibility";
      this.mPrintFeasibility.Click += new System.EventHandler(this.mPrintFeasibility_Click);
      // 
      // mPrintRecommendation
      // 
      this.mPrintRecommendation.Index = 3;
      this.mPrintRecommendation.Text = "R&ecommendation";
      this.mPrintRecommendation.Click += new System.EventHandler(this.mPrintRecommendation_Click);
      // 
      // mPrintCustomer
      // 
      this.mPrintCustomer.Index = 4;
      this.mPrintCustomer.Text = "&Customer Information";
      this.mPrintCustomer.Visible = false;
      this.mPrintCustomer.Click += new System.EventHandler(this.mPrintCustomer_Click);
      // 
      // mPrintPreview
      // 
      this.mPrintPreview.Index = 8;
      this.mPrintPreview.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mPreviewProposal,
            this.mPreviewROI,
            this.mPreviewFeasibility,
            this.mPreviewRecommendation,
            this.mPreviewCustomer});
      this.mPrintPreview.Text = "Print Pre&view...";
      this.mPrintPreview.Click += new System.EventHandler(this.mPrintPreview_Click);
      // 
      // mPreviewProposal
      // 
      this.mPreviewProposal.Index = 0;
      this.mPreviewProposal.Text = "&Proposal";
      this.mPreviewProposal.Click += new System.EventHandler(this.mPreviewProposal_Click);
      // 
      // mPreviewROI
      // 
      this.mPreviewROI.Index = 1;
      this.mPreviewROI.Text = "F&inancial";
      this.mPreviewROI.Click += new System.EventHandler(this.mPreviewROI_Click);
      // 
      // mPreviewFeasibility
      // 
      this.mPreviewFeasibility.Index = 2;
      this.mPreviewFeasibility.Text = "&Feasibility";
      this.mPreviewFeasibility.Click += new System.EventHandler(this.mPreviewFeasibility_Click);
      // 
      // mPreviewRecommendation
      // 
      this.mPreviewRecommendation.Index = 3;
      this.mPreviewRecommendation.Text = "R&ecommendation";
      this.mPreviewRecommendation.Click += new System.EventHandler(this.mPreviewRecommendation_Click);
      // 
      // mPreviewCustomer
      // 
      this.mPreviewCustomer.Index = 4;
      this.mPreviewCustomer.Text = "&Customer Info";
      this.mPreviewCustomer.Visible = false;
      // 
      // mPDF
      // 
      this.mPDF.Index = 9;
      this.mPDF.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mPDFProposal,
            this.mPDFROI,
            this.mPDFFeasibility,
            this.mPDFRecommendation,
            this.mPDFCustomer});
      this.mPDF.Text = "&Generate PDF";
      this.mPDF.Click += new System.EventHandler(this.mPDF_Click);
      // 
      // mPDFProposal
      // 
      this.mPDFProposal.Index = 0;
      this.mPDFProposal.Text = "&Proposal";
      this.mPDFProposal.Click += new System.EventHandler(this.mPDFProposal_Click);
      // 
      // mPDFROI
      // 
      this.mPDFROI.Index = 1;
      this.mPDFROI.Text = "F&inancial";
      this.mPDFROI.Click += new System.EventHandler(this.mPDFROI_Click);
      // 
      // mPDFFeasibility
      // 
      this.mPDFFeasibility.Index = 2;
      this.mPDFFeasibility.Text = "&Feasibility";
      this.mPDFFeasibility.Click += new System.EventHandler(this.mPDFFeasibility_Click);
      // 
      // mPDFRecommendation
      // 
      this.mPDFRecommendation.Index = 3;
      this.mPDFRecommendation.Text = "R&ecommendation";
      this.mPDFRecommendation.Click += new System.EventHandler(this.mPDFRecommendation_Click);
      // 
      // mPDFCustomer
      // 
      this.mPDFCustomer.Index = 4;
      this.mPDFCustomer.Text = "&Customer Info";
      this.mPDFCustomer.Visible = false;
      // 
      // menuItem7
      // 
      this.menuItem7.Index = 10;
      this.menuItem7.Text = "-";
      // 
      // mExit
      // 
      this.mExit.Index = 11;
      this.mExit.Text = "E&xit";
      this.mExit.Click += new System.EventHandler(this.mExit_Click);
      // 
      // menuItem4
      // 
      this.menuItem4.Index = 1;
      this.menuItem4.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mnuUserInformation});
      this.menuItem4.Text = "Tools";
      this.menuItem4.Visible = false;
      // 
      // mnuUserInformation
      // 
      this.mnuUserInformation.Index = 0;
      this.mnuUserInformation.Text = "User information";
      this.mnuUserInformation.Click += new System.EventHandler(this.mnuUserInformation_Click);
      // 
      // mnuAbout
      // 
      this.mnuAbout.Index = 2;
      this.mnuAbout.Text = "About";
      this.mnuAbout.Click += new System.EventHandler(this.mnuAbout_Click);
      // 
      // openModelFileDialog
      // 
      this.openModelFileDialog.DefaultExt = "fxc";
      this.openModelFileDialog.Filter = "FASTware Contact (*.fxc)|*.fxc|All Files (*.*)|*.*";
      this.openModelFileDialog.InitialDirectory = "Models";
      this.openModelFileDialog.Title = "Open FASTware Contact Data";
      // 
      // saveModelFileDialog
      // 
      this.saveModelFileDialog.DefaultExt = "fxc";
      this.saveModelFileDialog.Filter = "FASTware Contact (*.fxc)|*.fxc|All Files (*.*)|*.*";
      this.saveModelFileDialog.Title = "Save FASTware Contact Data";
      // 
      // printPreviewDialog
      // 
      this.printPreviewDialog.AutoScrollMargin = new System.Drawing.Size(0, 0);
      this.printPreviewDialog.AutoScrollMinSize = new System.Drawing.Size(0, 0);
      this.printPreviewDialog.ClientSize = new System.Drawing.Size(400, 300);
      this.printPreviewDialog.Enabled = true;
      this.printPreviewDialog.Icon = ((System.Drawing.Icon)(resources.GetObject("printPreviewDialog.Icon")));
      this.printPreviewDialog.Name = "printPreviewDialog";
      this.printPreviewDialog.Visible = false;
      // 
      // savePDFDialog
      // 
      this.savePDFDialog.DefaultExt = "pdf";
      this.savePDFDialog.Filter = "Acrobat Files (*.pdf)|*.pdf";
      this.savePDFDialog.Title = "Save as a Acrobat file";
      // 
      // MainForm
      // 
      this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
      this.AutoScroll = true;
      this.BackColor = System.Drawing.SystemColors.AppWorkspace;
      this.ClientSize = new System.Drawing.Size(968, 774);
      this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
      this.Menu = this.mainMenu;
      this.Name = "MainForm";
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.Text = "Pritator PowerView Sales Support Software";
      this.Closing += new System.ComponentModel.CancelEventHandler(this.MainForm_Closing);
      this.Load += new System.EventHandler(this.MainForm_Load);
      this.ResumeLayout(false);

    }
    #endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main(string[] args)
		{
			// The first argument is a contact file and the second an optional PRINT, PREVIEW or
			// PDF command. Any further arguments are ignored.
			if(args.Length > 0) 
        {
        fileName = args[0];

        if (args.Length > 1)
          CommandLineOption = args[1];
        }

			Application.Run(new MainForm());
		}
		public string Version {

			// Four-part assembly version string, such as 1.2.3.4.
			get { return Assembly.GetExecutingAssembly().GetName().Version.ToString( ); }

		}

		

		/// <summary>
		/// Runs after the constructor, so after any command-line printing. It always ends on the
		/// main menu.
		/// </summary>
		private void MainForm_Load(object sender, System.EventArgs e)
		{
      fcInfo = new LanleNo.User_Classes.FastChargeInfo();
      ShowMainMenuScreen();
		}
		#region Show screens from screen types
		/// <summary>
		/// Public wrappers over ShowScreen, so other classes can switch screens without the private
		/// ScreenType enum.
		/// </summary>
		public void ShowMainMenuScreen()
		{
			ShowScreen(ScreenType.MainMenu);
		}

		public void ShowROIScreen()
		{
			ShowScreen(ScreenType.FinROI);
		}

		public void ShowCOOScreen()
			{
			ShowScreen( ScreenType.FinCOO );
			}

    public void ShowCCScreen()
      {
      ShowScreen(ScreenType.FinCostComp);
      }

		public void ShowProposalScreen()
		{
			ShowScreen(ScreenType.Proposal);
		}

		public void ShowShiftSchedule()
		{
			ShowScreen(ScreenType.ShiftSchedule);
		}

		public void ShowPowerScreen()
		{
			ShowScreen(ScreenType.Power);
		}

		public void ShowCustomerScreen()
		{
			ShowScreen(ScreenType.Customer);
		}

		public void ShowFeasibilityScreen()
		{
			ShowScreen(ScreenType.Feasibility);
		}

		public void ShowFeasibilityTest()
		{
			ShowScreen(ScreenType.FeasibilityTest);
		}

		public void ShowVehicle(int Vehicle)
		{
			// Must be set before ShowScreen, which passes it to the vehicle screen as its index.
			CurrentVehicle = Vehicle;
			ShowScreen(ScreenType.VehicleMain);
		}

    /// <summary>
    /// Vehicle index called during program start to ensure fast charge calculations don't fire up
    /// prior to data being loaded.
    /// </summary>
    public void LoadVehicleScreenSilent( int Vehicle )
      {
      // Used by CalcFinancials to refresh one vehicle's data. The control is briefly shown so
      // RefreshBatteryList runs on a visible screen. Unlike ShowScreen, this sets neither dirty
      // nor CurrentScreen, and it shows the main menu without hiding any other screen.
      CurrentVehicle = Vehicle;
      vehicle.VehicleIndex = CurrentVehicle;

      vehicle.Show();
      vehicle.RefreshBatteryList();
      vehicle.Hide();

      mainMenuScreen.Show();
      }

		#endregion
		#region ShowScreen

		
		private void ShowScreen(ScreenType Type)
		{
			// get screen
			// show screen

			CurrentScreen = Type	;

			// Every screen is hidden first so that at most one stays visible. These calls are
			// outside the try, so a failure here reaches the caller.
			mainMenuScreen.Hide();
			roiScreen.Hide();
			proposalScreen.Hide();
			customerScreen.Hide();
      cooScreen.Hide();
			vehicle.Hide();

			try
			{
				switch(Type)
				{
					case ScreenType.MainMenu:
						mainMenuScreen.Show();
						
						break;

					case ScreenType.FinROI:
            // Showing any editing screen marks the contact changed, even when the user only views
            // it.
            dirty = true;
						roiScreen.Show();
						break;

					case ScreenType.FinCOO:
            dirty = true;
						cooScreen.Show();
						break;

					case ScreenType.Proposal:
            dirty = true;
						proposalScreen.Show();
						break;

					case ScreenType.Customer:
            dirty = true;
						customerScreen.Show();
						break;
					case ScreenType.VehicleMain:
            dirty = true;
						// The index is set before Show and RefreshBatteryList so the battery list
						// loads for the chosen vehicle.
						vehicle.VehicleIndex = CurrentVehicle;
						vehicle.Show();
						vehicle.RefreshBatteryList();
						break;
					case ScreenType.Title:
						break;
					case ScreenType.ShiftSchedule:
            break;
					case ScreenType.Power:
            break;
          case ScreenType.FinCostComp:
            break;
				}
			}
			catch(Exception e)
			{
				// Errors while showing or refreshing a screen are reported and swallowed. All
				// screens stay hidden in that case.
				MessageBox.Show("A Problem has occurred preventing access to your data : " + e.Message,
					"Error", MessageBoxButtons.OK);
			}
		}
		#endregion

		public grphShiftSchedule GetShiftSchedule()
		{
			// Builds a new schedule graph from the contact's shift data on every call.
			return new grphShiftSchedule(contact.feasibility.shiftData);
		}

		public string GetFacilityName()
		{
			return contact.customer.Company.Location;
		}

		/// <summary>
		/// Clears the current contact in place and reloads the existing screens from it; no
		/// controls are recreated.
		/// </summary>
		public void ClearData()
		{
			contact.ClearData();
			ResetAllForms();
		}

		/// <summary>
		/// Pushes `contact` into every screen. Layout is suspended on all six screens during the
		/// reload. The scenario maps to combo index 0 for the standard ROI and 1 for cost of
		/// ownership, and any other value falls back to 0. The method ends by setting ModelLoaded
		/// and returning to the main menu.
		/// </summary>
		private void ResetAllForms()
		{
			mainMenuScreen.SuspendLayout();
			customerScreen.SuspendLayout();
			proposalScreen.SuspendLayout();
			roiScreen.SuspendLayout();
      cooScreen.SuspendLayout();
			vehicle.SuspendLayout();
			mainMenuScreen.CustomerName = contact.customer.Company.Name;
			mainMenuScreen.ProjectName = contact.customer.Project.Name;
      switch (contact.customer.Project.Scenario)
      {
        case XMLData.InitialValues.General.ScenarioType.FastStandardROI: mainMenuScreen.cbScenario.SelectedIndex = 0; break;
        case XMLData.InitialValues.General.ScenarioType.CostOfOwnership: mainMenuScreen.cbScenario.SelectedIndex = 1; break;
        default: mainMenuScreen.cbScenario.SelectedIndex = 0; break;
      }
			customerScreen.ReloadData();
			proposalScreen.LoadFromData();
			roiScreen.LoadFromData();
      cooScreen.LoadFromData();
			// The greedy pattern removes everything up to the last backslash. A fileName of
			// C:\Data\Plant.fxc leaves Plant.fxc, which is appended to the title; an empty name
			// adds the unsaved marker instead.
			string pattern = @"^.*\\";
			string fname = System.Text.RegularExpressions.Regex.Replace(fileName, pattern, "");
			this.Text = "Pritator PowerView ";
			if (fname.Length > 0)
				this.Text += ": " + fname;
			else
				this.Text += "(Unsaved contact)";
			this.Refresh();

			mainMenuScreen.ResumeLayout();
			customerScreen.ResumeLayout();
			proposalScreen.ResumeLayout();
			roiScreen.ResumeLayout();
      cooScreen.ResumeLayout();
			vehicle.ResumeLayout();
			ModelLoaded = true;

			ShowMainMenuScreen();
		}

		#region filemenu Data Load/Save

		/// <summary>
		/// Always opens a picker.
		/// </summary>
		private bool LoadData()
		{
			return LoadData(true);
		}
		/// <summary>
		/// Returns true only when a file was chosen, exists and parsed; on true, `contact`,
		/// fileName and all screens are replaced. A cancelled picker, missing file or failed parse
		/// returns false and leaves the open contact as it was. Only the existence check can throw.
		/// </summary>
		private bool LoadData(bool ShowFileDialog)
		{
      string sContactName;
			// Get load file name
      try
      {
        // An empty or missing fileName forces the picker even when false was passed.
        if (System.IO.File.Exists(fileName) == false)
        {
          fileName = "";
          ShowFileDialog = true;
        }
      }
      catch (Exception ex)
      {
        fileName = "";
        throw (new Exception("File not found : " + ex.Message));
      }

      ArrayList myProjects = GetProjectsList();

			if (ShowFileDialog)
      {
        // With a non-empty recent list, missing files are pruned and the project manager dialog is
        // shown; with an empty list, the standard open dialog is used instead.
        if (myProjects.Count > 0)
          {
          // Each RemoveFromProjectsList call reads its own copy of the list from the registry, so
          // the list being enumerated is not changed.
          foreach (string s in myProjects)
            {
            try
              {
              if (System.IO.File.Exists(s) == false)
                {
                RemoveFromProjectsList(s);
                }
              }
            catch (Exception) { };
            }

          // Re-read so the dialog sees the pruned list.
          myProjects = GetProjectsList();

          ProjectManager pm = new ProjectManager(this);
          pm.Files = myProjects;
          DialogResult projectDialog = pm.ShowDialog();

          // Entries the dialog reports as invalid are removed even if the dialog is then
          // cancelled, because this runs before the OK check.
          ArrayList invalidContacts = pm.InvalidContacts;

          if (invalidContacts != null)
            {
            if (invalidContacts.Count > 0)
              {
              for (int i = 0; i < invalidContacts.Count; i++)
                {
                RemoveFromProjectsList((string)invalidContacts[i]);
                }
              }
            }

          // Cancel leaves the current contact untouched.
          if (projectDialog != DialogResult.OK) return false;

          sContactName = pm.SelectedFile;
          }
        else
          {
          // Pre-fills the dialog with the current name.
          openModelFileDialog.FileName = fileName;
          DialogResult fileDialog = openModelFileDialog.ShowDialog(this);

          if (fileDialog != DialogResult.OK) return false;

          sContactName = openModelFileDialog.FileName;
          }
				
				SplitFileName(fileName);
      }
			else
			{
				SplitFileName(fileName);
				// A full path such as C:\Data\Plant.fxc splits into filePath C:\Data and fileName
				// Plant.fxc, and MakeFullName joins them back. A bare name has an empty filePath,
				// so MakeFullName returns it unchanged as a relative path.
				sContactName = MakeFullName();
			}
			// Load file
      LanleNo.XML.RentaLiaData loaded = new LanleNo.XML.RentaLiaData();
			// A chosen file that no longer exists is dropped from the recent list, and false is
			// returned without a message.
			if (System.IO.File.Exists(sContactName) == false)
			  {
        RemoveFromProjectsList(sContactName);
			  return false;
			  }
			else
			  {
				// The file joins the recent list before parsing, so a file that fails to parse
				// still appears there.
				AddToProjectList(sContactName);
				// Parses into a separate object so that a failed parse never touches `contact`.
				if(loaded.LoadData(sContactName))
					{
					// Delete and recreate stuff
					fileName = sContactName;
					contact = loaded;

					// The contact and the screens change only after a successful parse. A failed
					// load keeps the open contact and its screens.
					ManualRemove();
					ManualInitialize();
					ResetAllForms();
					dirty = false;
          SalesmanModified = false;
					return true;
					}
				else
					{
					MessageBox.Show("File not opened.", "Error",
						MessageBoxButtons.OK);
					return false;
					}
				}
		}

		/// <summary>
		/// Opens Software for writing and creates the manufacturer key if it is missing, then reads
		/// Projects as a string array. A missing value gives an empty list. Registry errors are not
		/// caught here and reach the caller.
		/// </summary>
		private ArrayList GetProjectsList()
		{
      ArrayList valid = new ArrayList();

			RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
			keys = keys.OpenSubKey("Software", true);
		
			keys = keys.CreateSubKey(Manufacturer);
			string[] storedProjects = (string[])keys.GetValue("Projects", null);
      if (storedProjects != null)
        {
        foreach (string s in storedProjects) valid.Add(s);
        }
      // Sorted with the default comparer because RemoveFromProjectsList and AddToProjectList look
      // entries up with BinarySearch, which needs that same order.
      valid.Sort();

			return valid;
		}
		/// <summary>
		/// The registry is written only when the name is found. BinarySearch locates one match, so
		/// one call removes at most one copy of a name.
		/// </summary>
		private void RemoveFromProjectsList(string Filename)
		{
			ArrayList Files = GetProjectsList();
			int index = Files.BinarySearch(Filename);
			if(index >= 0)
				{
				Files.RemoveAt(index);
				RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
				keys = keys.OpenSubKey("Software", true);
				keys = keys.CreateSubKey(Manufacturer);
				keys.SetValue("Projects", (string[])Files.ToArray(typeof(string)));
				}
			Files.Clear();
			Files = null;
		}
		/// <summary>
		/// Adds the name only if BinarySearch does not find it, so repeated saves of one file keep
		/// a single entry. The append may break sort order, but the list is sorted again on the
		/// next read. Paths that differ only in letter case count as different entries.
		/// </summary>
		private void AddToProjectList(string Filename)
		{
			ArrayList Files = GetProjectsList();
			int index = Files.BinarySearch(Filename);
			if(index < 0)
				{
				Files.Add(Filename);
				RegistryKey keys = Microsoft.Win32.Registry.CurrentUser;
				keys = keys.OpenSubKey("Software", true);
				keys = keys.CreateSubKey(Manufacturer);
				keys.SetValue("Projects", (string[])Files.ToArray(typeof(string)));
				}
			Files.Clear();
			Files = null;
		}

		/// <summary>
		/// Starts an empty contact with a fresh screen set and no file name. ManualRemove is not
		/// called here.
		/// </summary>
		private void ClearContact()
		{
			contact = new LanleNo.XML.RentaLiaData();
			ManualInitialize();
			fileName = "";
			ResetAllForms();
		}

		/// <summary>
		/// Shows a dialog only when the contact has no file name yet. Returns false on cancel or
		/// when writing fails.
		/// </summary>
		public bool SaveData()
		{
			return SaveData(false);
		}
		/// <summary>
		/// True forces the Save As dialog; false saves to the current file unless it is untitled.
		/// </summary>
		private bool SaveData(bool ShowFileDialog)
		{
			string sShortFile;
			if (ShowFileDialog)
			{
				if (fileName == "")
        {
					// we're makin' up a name here
					sShortFile = ReplaceInvalidChars(contact.customer.Company.Name) + "-" +
						ReplaceInvalidChars(contact.customer.Project.Name);
					if (sShortFile == "-") sShortFile = "";
					saveModelFileDialog.FileName = sShortFile;
				}
				DialogResult fileDialog = saveModelFileDialog.ShowDialog(this);
				if (fileDialog == DialogResult.OK)
				{
					sShortFile = saveModelFileDialog.FileName;
				}
				else
					return false;
				// Stores the chosen folder and name, so the title and later plain saves go to this
				// file.
				SplitFileName(sShortFile);
			}
			else
			{
				if (fileName == "")
				{
					// untitled... need a filename
					sShortFile = ReplaceInvalidChars(contact.customer.Company.Name) + "-" +
						ReplaceInvalidChars(contact.customer.Project.Name);
					if (sShortFile == "-") sShortFile = "";
					saveModelFileDialog.FileName = sShortFile;
					DialogResult fileDialog = saveModelFileDialog.ShowDialog(this);
					if (fileDialog == DialogResult.OK)
					{
						sShortFile = saveModelFileDialog.FileName;
					}
					else
						return false;
					SplitFileName(sShortFile);
				}
				else
					{
					// A bare fileName is rejoined to filePath here; a name that already holds a
					// path is used as it is.
					sShortFile = MakeFullName();
					}
			}

      // The salesman name is written to the registry before the file, whether or not the file
      // write succeeds.
      if (SalesmanModified) SaveSalesman(mainMenuScreen.SalesmanName);
      SalesmanModified = false;

			// save file
			SaveToData();

			// The timestamp is set before the write, so a failed save still changes it in memory.
			contact.Modified = System.DateTime.Now;
			if(contact.SaveData(sShortFile))
			{
				string pattern = @"^.*\\";
				// fileName may be only the name part after SplitFileName; the regex strips a path
				// if one is present.
				string fname = System.Text.RegularExpressions.Regex.Replace(fileName, pattern, "");
				this.Text = "Pritator PowerView : " + fname;
				dirty = false;
				AddToProjectList(sShortFile);

				return true;
			}
			return false;
		}

		/// <summary>
		/// Copies values from the customer, ROI, COO and vehicle screens into `contact`. Proposal
		/// and main menu values are not read here.
		/// </summary>
		private void SaveToData()
		{
			customerScreen.SaveData();
			roiScreen.SaveToData();
      cooScreen.SaveToData();
			vehicle.SaveToData();
		}

    /// <summary>
    /// Leaves the recipient empty and requests the mail client's dialog so the user picks who to
    /// send to.
    /// </summary>
    private bool SendEmailInteractive(string xmlfile)
      {
      return SendEmailSub(xmlfile, true);
      }

    /// <summary>
    /// Sends without a dialog to the fixed recipient in MailAddr.
    /// </summary>
    public bool SendEmail(string xmlfile )
      {
        return SendEmailSub(xmlfile, false);        
      }

    /// <summary>
    /// Mails the file on disk as an attachment; unsaved edits are not included. Returns true only
    /// after MAPISendMail reports success, which also sets the contact's EmailedThisVersion flag.
    /// </summary>
    private bool SendEmailSub(string xmlfile, bool interactive)
      {
        // A bare name is joined to filePath, and the default suffix is added when the last four
        // characters are not a known suffix. For example, C:\Data\Plant becomes C:\Data\Plant.fxc.
        string szFile = MakeFullName(xmlfile);
        szFile = AttachSuffix(szFile);

        SimpleMAPI.SimpleMAPI.MapiMessage msg = new SimpleMAPI.SimpleMAPI.MapiMessage();
        SimpleMAPI.SimpleMAPI.MapiRecipDesc[] recp = new SimpleMAPI.SimpleMAPI.MapiRecipDesc[1];
        SimpleMAPI.SimpleMAPI.MapiFileDesc[] attach = new SimpleMAPI.SimpleMAPI.MapiFileDesc[1];

        if (!interactive)
          {
          // populate the address information
          recp[0].szAddress = MailAddr;
          recp[0].szName = MailName;
          }

        recp[0].cbEID = 0;
        recp[0].RecipClass = (int)SimpleMAPI.SimpleMAPI.RecipientType.TO;
        recp[0].Reserved = 0;
        recp[0].lpEID = null;

        attach[0].Flags=0;
        attach[0].lpFileType = null;
        attach[0].szFileName = szFile;
        attach[0].szPathName = szFile;
        attach[0].nPosition = 1;
        attach[0].Reserved = 0;

        // wrap up the msg into our pointers
        msg.Flags = 0;
        msg.nFileCount = 1;
        msg.lpFiles = attach;
        msg.lpOriginator = null;
        msg.nRecipCount = 1;
        msg.lpRecips = recp;
        msg.szConversationID = "";
        msg.szDateReceived = "";
        msg.szMessageType = null;
        // The subject is built from the prefix, company name, a slash, the project name, the
        // version marker and the contact's UpdateID, and the body carries the salesman name.
        msg.szSubject = SubjectPre + contact.customer.Company.Name + " / " +
          contact.customer.Project.Name + VersionPre +
          contact.UpdateID;

        msg.szNoteText = "Sales Contact : " + Salesman;
        msg.Reserved = 0;

        int ret;
        // Logs on only when no session is held. A positive return code is shown to the user and
        // ends the send.
        if (mapiSession == 0)
        {
            try
            {
                // start a session
                ret = SimpleMAPI.SimpleMAPI.MAPILogon(0, "", "", 0, 0, out mapiSession);
                if (ret > 0)
                {
                    MessageBox.Show("Error accessing email client : " + ret, "Error",
                        MessageBoxButtons.OK);
                    return false;
                }
            }
            catch (Exception ee)
            {
                MessageBox.Show("Error accessing email client : " + ee.Message, "Error",
                    MessageBoxButtons.OK);
                return false;
            }
        }
        // The loop repeats only when the send returns 26 and the user chooses Yes; every other
        // outcome leaves after one pass.
        while (true)
        {
            try
            {
                if (interactive)
                {
                    ret = SimpleMAPI.SimpleMAPI.MAPISendMail(mapiSession, 0, msg,
                        (int)SimpleMAPI.SimpleMAPI.SendMailFlags.MAPI_DIALOG, 0);
                            // MAPI_DIALOG does not guarantee it MIGHT show UI.
                }
                else
                {
                    ret = SimpleMAPI.SimpleMAPI.MAPISendMail(mapiSession, 0, msg, 0, 0);
                }

                if (ret > 0)
                {
                    // For this return code the session is kept open and the same message is sent
                    // again if the user agrees.
                    if (ret == 26)
                    {
                        DialogResult r = MessageBox.Show("Error sending email. If you answered 'No' to a " +
                            "dialog requesting permission to send email, this error can occur. Do " +
                            "you want to retry and answer 'Yes'?", "Error", MessageBoxButtons.YesNo);
                        if (r == DialogResult.Yes)
                        {
                            continue;
                        }
                    }
                    else
                    {
                        MessageBox.Show("Error sending email : " + ret, "Error",
                        MessageBoxButtons.OK);
                    }
                    // Any other failure logs off and clears mapiSession so the next send starts a
                    // new session.
                    ret = SimpleMAPI.SimpleMAPI.MAPILogoff(mapiSession, 0, 0, 0);
                    mapiSession = 0;
                    return false;
                }
                contact.EmailedThisVersion = true;

                // end the session
                ret = SimpleMAPI.SimpleMAPI.MAPILogoff(mapiSession, 0, 0, 0);
                mapiSession = 0;
            }
            catch (Exception ex)
            {
                MessageBox.Show("Error sending email : " + ex.Message, "Error",
                    MessageBoxButtons.OK);
                return false;
            }
            break;

        }
        return true;
    }
		#endregion

		#region event-handling
    
    #region File Menu
		/// <summary>
		/// If the user chooses to save, SaveData runs first, and opening continues even if that
		/// save is cancelled. Load errors are reported here instead of escaping the menu handler.
		/// </summary>
		public void mOpen_Click(object sender, System.EventArgs e)
		{
			if (dirty)
			{
        if (MessageBox.Show("Do you wish to save the current model?", "RentaLia Feasibility Model",
          MessageBoxButtons.YesNo) == DialogResult.Yes)
        {
          SaveData();
        }
			}
      try
      {
			  LoadData();
      }
      catch (Exception ex)
      {
        MessageBox.Show("Open failed - " + ex.Message, "Error",
          MessageBoxButtons.OK, MessageBoxIcon.Error);
      }
		}

		private void mnuSaveAs_Click(object sender, System.EventArgs e)
		{
			// Renames a trailing .xml to the current suffix before Save As, ignoring case. For
			// example, plant.XML gives index 5, which equals 9 minus 4, so the name becomes
			// plant.fxc. IndexOf finds the first match, so a name where .xml also appears earlier
			// keeps its name.
			if (fileName.Length > 3)
				{
				string shrt = fileName.ToUpper();
				int pos = shrt.IndexOf(OldDefaultModelFileSuffix.ToUpper(), 0);
				if(pos >= 0 && pos == fileName.Length - OldDefaultModelFileSuffix.Length)
					fileName = fileName.Substring(0,pos) + DefaultModelFileSuffix;
				}
			SaveData(true);
			}

		private void mSave_Click(object sender, System.EventArgs e)
		{
			SaveData();
		}

		private void mShiftSchedule_Click(object sender, System.EventArgs e)
		{
			ShowShiftSchedule();
		}

		private void mVehicleData_Click(object sender, System.EventArgs e)
		{
			ShowPowerScreen();
		}

		private void mExit_Click(object sender, System.EventArgs e)
		{
			// Saves without asking. If that save is cancelled, dirty stays set, and
			// MainForm_Closing asks again as Application.Exit closes the form.
			if (dirty)
				SaveData();
			Application.Exit();
		}

		/// <summary>
		/// Whatever the answer to the prompt, the contact is cleared and then rebuilt. The screens
		/// are disposed and recreated around a fresh RentaLiaData, and dirty is reset.
		/// </summary>
		private void mNew_Click(object sender, System.EventArgs e)
		{
			// All three branches clear the data and the file name; only the first saves before
			// clearing.
			if (dirty)
			{
        if (MessageBox.Show("Do you wish to save the current model?", "RentaLia Feasibility Model",
          MessageBoxButtons.YesNo) == DialogResult.Yes)
				{
					SaveData();
					ClearData();
					fileName = "";
				}
				else
				{
					ClearData();
					fileName = "";
				}
			}
			else
				{
				ClearData();
				fileName = "";
				}
	
			// ClearData already reloaded the current screens; this replaces them with new controls
			// bound to a fresh contact.
			ManualRemove();
			contact = new LanleNo.XML.RentaLiaData();
			ManualInitialize();
			ResetAllForms();
			dirty = false;
		}

		#endregion
		#region closing
		private void MainForm_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			// Before ResetAllForms has ever run, the form closes with no prompt.
			if(!ModelLoaded)
				return;

			if(dirty)
			{
				// The vehicle screen's charge graph is hidden before the prompt. e.Cancel is never
				// set, so the form closes whether the user answers No or the save is cancelled.
				vehicle.HideChargeGraph();
				if (MessageBox.Show("Do you wish to save the current model?",
          "RentaLia Feasibility Model", MessageBoxButtons.YesNo) == DialogResult.Yes)
				{
					SaveData();
				}
			}
		}
		#endregion


    private void mainMenuScreen_Load(object sender, EventArgs e)
      {
      

      }



    private void roiScreen_Load(object sender, EventArgs e)
      {
      // Sizes the screen to the form's client area when it first loads.
      Size newSize = this.ClientSize;
      roiScreen.Size = newSize;

      }

    private void cooScreen_Load(object sender, EventArgs e)
      {
      Size newSize = this.ClientSize;
      cooScreen.Size = newSize;
      }

	#region Screen subchanged calls
	public void AddVehicle()
	{
	}
  private void mnuAbout_Click(object sender, EventArgs e)
    {
    // Shown modally; control returns when the About window closes.
    Forms.About ab = new LanleNo.Forms.About();
    ab.ShowDialog();
    }
  #region Notification to other screens that info has changed in vehicle screen
  /// <summary>
  /// LEGACY
  /// </summary>
		public void ChangeVehicleData()
		{
        // Reloads the proposal, refreshes the vehicle labels and flags the main menu that a
        // vehicle name changed.
        proposalScreen.LoadFromData();
        vehicle.RefreshVehicleLabels();
        mainMenuScreen.VehicleNameChanged = true;
		}



		public void ChangeVehicleCount()
		{
      // Only the two financial screens reload; the customer and proposal screens keep their
      // current values.
      roiScreen.LoadFromData();
      cooScreen.LoadFromData();
		}
    /// <summary>
    /// Reloads the customer screen and the vehicle count shown on the ROI screen.
		/// </summary>
		public void ChangeVehicleCountFromROI()
		{
			customerScreen.ReloadData();
			roiScreen.ReloadVehicleNum();
		}
		
    /// <summary>
    /// Refreshes the customer, financial and proposal screens.
    /// </summary>
    public void RefreshVehicleCount()
    {
      customerScreen.ReloadData();
      roiScreen.LoadFromData();
      cooScreen.LoadFromData();
      proposalScreen.LoadFromData();
    }

		public void AddCustomFinancial(VehicleData vdata)
		{
			// These forwarders read the vehicle field at call time, so after a load or File New
			// they reach the replacement control.
			vehicle.AddFinancialTabs(vdata);
		}
		public void RemoveCustomFinancial()
		{
			vehicle.RemoveFinancialTabs();
		}
		public void AddEnergyDatabaseTab()
		{
			vehicle.AddDatabaseTab();
		}
		public void RemoveEnergyDatabaseTab()
		{
			vehicle.RemoveDatabaseTab();
		}
    public void SelectEnergyDatabaseTab()
      {
      vehicle.SelectDatabaseTab();
      }

    public void SelectEnergySelectionTab()
      {
      vehicle.SelectEnergyTab();
      }

    public void UpdateChargeGraph()
      {
      vehicle.UpdateChargeGraph();
      }
		#endregion
		#endregion

    #endregion
    #region PDF, & Print stuffs
		public string FilenameFromPath(string FullPath)
		{
			// Splits on both separators and returns the last piece. For example, C:/a\b.fxc gives
			// b.fxc. A trailing separator gives an empty string.
			string[] parts = FullPath.Split(new char[] {'\\', '/'});
			return parts[parts.GetUpperBound(0)];
		}

    private string GetPDFFileName( OutputType type, string modelname )
      {
      // A known model suffix is removed first, so Plant.fxc with Proposal gives Plant - proposal.
      // An empty base is replaced by the current date and time in month-day-year, hour-minute and
      // AM/PM form.
      string ret = StripFileName( modelname );
      if (ret.Length == 0) 
        {
        ret = DateTime.Now.ToString("MM-dd-yyyy hh-mm tt");
        }

      switch ( type ) 
        {
        case OutputType.Customer: ret += " - customer";  break;
        case OutputType.Feasibility: ret += " - feasibility";  break;
        case OutputType.Proposal: ret += " - proposal";  break;
        case OutputType.Recommendation: ret += " - recommendation";  break;
        case OutputType.ROI: ret += " - roi";  break;
        }
      return ret;
      }

		/// <summary>
		/// PrepareForPrinting saves and recalculates; GetPDFName may save again and returns empty
		/// on cancel. DoNotSave makes SaveAndSend skip saving during output. Only in-use vehicles
		/// are added. EndPDFPrinting runs even after a failed Print.
		/// </summary>
		private void mPDFFeasibility_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
			string sFileName = GetPDFName( "Feasibility" );
      if (sFileName == "") return;

      SaveToData();

			FeasibilityPrinter printer = new FeasibilityPrinter( true, this );
			printer.mf = this;
			printer.DoNotSave = true;
			printer.FileName = sFileName;

      printer.FileName = sFileName;

			printer.ShiftSchedule = GetShiftSchedule();
			printer.CustomerName = mainMenuScreen.CustomerName;

			printer.BeginPDFPrinting();

      foreach ( VehicleData vehicle in contact.feasibility.vehicleData )
        {
        if (vehicle != null)
          {
          if (vehicle.InUse) printer.AddVehicle(vehicle, 1);
          }
        }
			if(!printer.Print()) 
        {
				MessageBox.Show("PDF File generation failed : " + printer.ErrorMessage, "Error");
			  }
			
      printer.EndPDFPrinting();


		  }

		/// <summary>
		/// Returns true without saving for PDF jobs marked DoNotSave, and for previews, where it
		/// also clears Preview. Otherwise it saves when dirty, and returns false only when that
		/// save is cancelled or fails.
		/// </summary>
		public bool SaveAndSend( PrinterBase pb)
		{
			if(pb.DoNotSave)
				return true;
      
			else if(pb.Preview) 
        {
				// Skip everything except whatever was printed
				pb.Preview = false;
				return true;
			  }
			else
        {
				if(dirty)
				{
					if(!SaveData())	// Allow cancel
            {
						return false;
					  }
          }


				}
			return true;
		}

    private void mPrintProposal_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      PrintProposal();
      }

    private void PrintProposal()
      {
      // No print dialog is shown here; output goes to ProposalPrinter.Print directly. This also
      // serves the PRINT command-line option.
      ProposalPrinter printer = new ProposalPrinter(false, this);
      printer.CustomerName = contact.customer.Company.Name;
      printer.CompanyDetail = contact.customer.Company;
      printer.ProjectName = contact.customer.Project.Name;
      printer.Print();
      }

    private void mPrintROI_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      // Only the two known scenarios print; any other scenario value does nothing.
      switch (contact.customer.Project.Scenario)
        {
        case XMLData.InitialValues.General.ScenarioType.FastStandardROI:
          PrintROI();break;
        case XMLData.InitialValues.General.ScenarioType.CostOfOwnership:
          PrintCOO();break;
        }
			
      }

    private void PrintROI()
    {
      ROIPrinter printer = new LanleNo.ROIPrinter(false);
      printer.mf = this;
      // The document is attached before the dialog so the printer settings chosen apply to it.
      // Nothing prints unless the user presses OK.
      printDialog.Document = printer.PrintDoc;
      MainForm mf = MainForm.getMainForm();
      printer.SetDefaultVehicles(mf.contact.NumVehicles);
      printer.CustomerName = mf.contact.customer.Company.Name;
      printer.ProjectName = mf.contact.customer.Project.Name;
      if (printDialog.ShowDialog() == DialogResult.OK)
      {
        printer.Print();
      }

    }

    private void PrintCOO()
      {
      COOPrinter printer = new LanleNo.COOPrinter(false);
      printer.mf = this;
      printDialog.Document = printer.PrintDoc;
      MainForm mf = MainForm.getMainForm();
      printer.SetDefaultVehicles(mf.contact.NumVehicles);
      printer.CustomerName = mf.contact.customer.Company.Name;
      printer.ProjectName = mf.contact.customer.Project.Name;
      if (printDialog.ShowDialog() == DialogResult.OK)
      {
        printer.Print();
      }

      }

    private void mPrintFeasibility_Click(object sender, EventArgs e)
    {
			PrepareForPrinting( );
			PrintFeasibility();
    }

		public void PrintFeasibility( )
    {
      // Returns silently when no vehicle is active.
      if (!contact.feasibility.VehiclesActive()) return;

      FeasibilityPrinter printer = new FeasibilityPrinter( false, this);
      printDialog.Document = printer.PrintDoc;
      if (printDialog.ShowDialog() == DialogResult.OK)
      {
        // Screen values are copied into the contact only after OK, just before the vehicles are
        // read.
        SaveToData();
        printer.ShiftSchedule = GetShiftSchedule();
        printer.CustomerName = mainMenuScreen.CustomerName;
        foreach (VehicleData vehicle in contact.feasibility.vehicleData)
        {
          if (vehicle != null)
          {
            if (vehicle.InUse) printer.AddVehicle(vehicle);
          }
        }
        printer.Print();
      }

    }

    private void mPrintRecommendation_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      RecommendationPrinter printer = new RecommendationPrinter(false);
      printer.mf = this;
      // The dialog is bound to ProposalReportDoc rather than PrintDoc.
      printDialog.Document = printer.ProposalReportDoc;
      if (printDialog.ShowDialog() == DialogResult.OK)
        {
        printer.CustomerName = contact.customer.Company.Name;
        printer.ProjectName = contact.customer.Project.Name;
        printer.Print();
        }

      }

    private void mPrintCustomer_Click(object sender, EventArgs e)
      {
			// Only saves and recalculates; nothing is printed.
			PrepareForPrinting( );
      }

    #endregion print & pdf

    #region misc filehandling

    private bool IsFastwareSuffix( string sfx )
      {
      // Exact, case-sensitive match, so .FXC is not recognized.
      if (sfx == OldDefaultModelFileSuffix || sfx == DefaultModelFileSuffix || sfx == ROIFileSuffix)
        return true;
      else
        return false;
      }

    private string StripFileName( string fname )
      {
      // Removes a trailing known suffix. Plant.fxc becomes Plant, while Plant.pdf and names
      // shorter than four characters stay as they are.
      if (fname.Length < 4) return fname;
      string sfx = fname.Substring(fname.Length - 4, 4);
      if (IsFastwareSuffix(sfx)) return fname.Substring(0, fname.Length - 4);
      
      return fname;
      }

		private string ReplaceInvalidChars(string fn)
		{
			// Replaces the nine characters Windows does not allow in file names with underscores.
			string r = fn.Replace("\\", "_");
			r = r.Replace("/", "_");
			r = r.Replace(":", "_");
			r = r.Replace("*", "_");
			r = r.Replace("?", "_");
			r = r.Replace("\"", "_");
			r = r.Replace("<", "_");
			r = r.Replace(">", "_");
			r = r.Replace("|", "_");
			return r;
		}

		private void SplitFileName(string fn)	//Takes a path and gives path, name
		{
			// Only backslash counts as a separator. C:\Data\P.fxc gives filePath C:\Data and
			// fileName P.fxc. dir/P.fxc is kept whole as fileName, and a trailing backslash leaves
			// fileName empty.
			int pos = fn.LastIndexOf("\\");
			if(pos == -1)
				{	// just a file name
				filePath = "";
				fileName = fn;
				}
			else
				{
				filePath = fn.Substring(0,pos);	// Assumes is a complete path
				fileName = fn.Substring(pos+1, fn.Length - (pos+1));	// Assumes no leading [/]
				}
		}

		/// <summary>
		/// A bare name is joined to filePath. If filePath is empty, the stored fileName is returned
		/// rather than the argument. A name that already contains a backslash or slash is returned
		/// unchanged.
		/// </summary>
		private string MakeFullName(string sfn)
		{
			// For example, filePath C:\Data and P.fxc give C:\Data\P.fxc.
			int pos = sfn.LastIndexOfAny(new char[] {'\\', '/'});
			if(pos == -1)
				{	// Just a file name... check
				if(filePath != "")
					return filePath + "\\" + sfn;
				else
					return fileName;
				}
			else
				return sfn;
		}

		private string MakeFullName()
		{
			return MakeFullName(fileName);
		}

		private string AttachSuffix(string shortname)
		{
			// Only names longer than four characters are checked. Plant becomes Plant.fxc, P.fxc
			// stays as it is, and a name of four or fewer characters is returned unchanged.
			if(shortname.Length > 4)
			{
				string suff = shortname.Substring(shortname.Length - 4, 4);
				if(!IsFastwareSuffix(suff))
					return shortname + DefaultModelFileSuffix;
			}
				
			return shortname;
		}

		private string GetPDFName( string pdftype )
		{
			string sFileRoot;
			bool SaveOK = true;

			// An untitled contact goes through Save As; a titled one is saved only when dirty. The
			// base name is taken again afterward because the save may have set fileName.
			sFileRoot = StripFileName(fileName);
			if (sFileRoot.Length == 0) 
        {
        // file is untitled ... 
        SaveOK = SaveData(true);
				}
      else
        {         
        // assumes data is up to date
				if (dirty) SaveOK = SaveData(); 
				}
			sFileRoot = StripFileName(fileName);
			savePDFDialog.FileName = sFileRoot;
			if (savePDFDialog.FileName == "") savePDFDialog.FileName = "Untitled";
			// Plant.fxc with ROI suggests Plant-ROI, and an empty base suggests Untitled-ROI; the
			// dialog's default extension adds .pdf.
			savePDFDialog.FileName = savePDFDialog.FileName + "-" + pdftype;
			DialogResult d = savePDFDialog.ShowDialog(this);
			if (d == DialogResult.OK)
        {
				sFileRoot = savePDFDialog.FileName;
        }
      else sFileRoot = "";

			// Returns an empty string on cancel, which each caller treats as a request to stop.
			return sFileRoot;
		}

		private void mPDFProposal_Click(object sender, EventArgs e)
    {
			PrepareForPrinting( );
      PrintPDF();
    }

    private void PrintPDF()      
      {
      // Also serves the PDF command-line option.
      string sFileName = GetPDFName( "Proposal" );
      if (sFileName == "") return;

      ProposalPrinter p = new LanleNo.ProposalPrinter(true, this);
      
      p.FileName = sFileName;
      p.CustomerName = contact.customer.Company.Name;
      p.CompanyDetail = contact.customer.Company;
      p.ProjectName = contact.customer.Project.Name;

      p.BeginPDFPrinting();
      if (!p.Print()) MessageBox.Show("Error generating PDF : " + p.ErrorMessage, "Print Error");
      p.EndPDFPrinting();

      }

    private void mPDFROI_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      // Each scenario chooses its own report type, and any other scenario does nothing.
      switch (contact.customer.Project.Scenario)
        {
        case XMLData.InitialValues.General.ScenarioType.FastStandardROI:
          PDFROI();break;
        case XMLData.InitialValues.General.ScenarioType.CostOfOwnership:
          PDFCOO();break;
        }
      }

    private void PDFROI()
      {
			string sFileName = GetPDFName("ROI");
			if (sFileName == "") return;

			// The PDF variant is marked DoNotSave, so printing does not save the contact again.
			ROIPrinter rp = new ROIPrinter(true);

			rp.FileName = sFileName;
			rp.mf = this;
			rp.DoNotSave = true;
			MainForm mf = MainForm.getMainForm();
			rp.SetDefaultVehicles(mf.contact.NumVehicles);
			rp.CustomerName = mf.contact.customer.Company.Name;
			rp.ProjectName = mf.contact.customer.Project.Name;
			rp.BeginPDFPrinting();
			if (!rp.Print()) MessageBox.Show("Error generating PDF : " + rp.ErrorMessage, "Print Error");
			rp.EndPDFPrinting();
      }

    private void PDFCOO()
      {
			// Same flow as PDFROI, but with the cost-of-ownership report and COO in the suggested
			// name.
			string sFileName = GetPDFName("COO");
			if (sFileName == "") return;

			COOPrinter rp = new COOPrinter(true);

			rp.FileName = sFileName;
			rp.mf = this;
			rp.DoNotSave = true;
			MainForm mf = MainForm.getMainForm();
			rp.SetDefaultVehicles(mf.contact.NumVehicles);
			rp.CustomerName = mf.contact.customer.Company.Name;
			rp.ProjectName = mf.contact.customer.Project.Name;
			rp.BeginPDFPrinting();
			if (!rp.Print()) MessageBox.Show("Error generating PDF : " + rp.ErrorMessage, "Print Error");
			rp.EndPDFPrinting();
      }


    private void mPDFRecommendation_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
			string sFileName = GetPDFName( "Recommendation" );
			if (sFileName == "") return;

			RecommendationPrinter printer = new RecommendationPrinter(true);

			printer.mf = this;
			// Same PDF flow as the ROI and COO reports, including DoNotSave.
			printer.DoNotSave = true;
			printer.FileName = sFileName;

			MainForm mf = MainForm.getMainForm();

			printer.CustomerName = mf.contact.customer.Company.Name;
			printer.ProjectName = mf.contact.customer.Project.Name;

		  printer.BeginPDFPrinting();
			if (!printer.Print()) MessageBox.Show("Error generating PDF : " + printer.ErrorMessage, "Print Error");
			printer.EndPDFPrinting();
      }

    private void mPreviewProposal_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      PreviewProposal();
      }

    private void PreviewProposal()
      {
      // The third constructor argument and the Preview flag build the document for preview; no
      // printer dialog is shown.
      ProposalPrinter printer = new ProposalPrinter(false, this, true);
      printer.Preview = true;
      printPreviewDialog.Document = printer.PrintDoc;
      printer.CustomerName = contact.customer.Company.Name;
      printer.CompanyDetail = contact.customer.Company;
      printer.ProjectName = contact.customer.Project.Name;
      printPreviewDialog.ShowDialog();
      }

    private void mPreviewROI_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      switch (contact.customer.Project.Scenario)
        {
        case XMLData.InitialValues.General.ScenarioType.FastStandardROI:
          PreviewROI();break;
        case XMLData.InitialValues.General.ScenarioType.CostOfOwnership:
          PreviewCOO();break;
        }
      }

		/// <summary>
		/// Saves first, prompting for a name when the contact is untitled, then refreshes the
		/// financial screens. Printing continues even if that save is cancelled.
		/// </summary>
		private void PrepareForPrinting()
			{
			SaveData();
			// Update the financial screens if needed
			CalcFinancials( );
			}

		private void CalcFinancials()
			{
			// This func is supposed to guarantee that the finanical screens have current data
			// ROI Screen
			try
				{
				// ROI tabs are updated first. Then each vehicle with custom financials is loaded
				// silently and its tabs updated. Afterward CurrentVehicle holds the last such
				// vehicle, and the main menu is shown. Any exception ends the remaining updates
				// and is swallowed.
				roiScreen.UpdateAllTabs();
				// Vehicle Screens
				for(int i = 0; i < contact.feasibility.VehicleCount; ++i)
					{
					if(contact.feasibility.vehicleData[i].UseCustomFinancial)
						{
						// Custom Screens
						LoadVehicleScreenSilent(i);
						vehicle.UpdateAllTabs();
						}
					}
				}
			catch(Exception)
				{
				}
			}

		private void PreviewROI()
			{
      // The second constructor argument and the Preview flag build the document for preview, which
      // SaveAndSend then treats as needing no save.
      ROIPrinter printer = new LanleNo.ROIPrinter(false, true);
      printer.mf = this;
			printer.Preview = true;
      printPreviewDialog.Document = printer.PrintDoc;
			MainForm mf = MainForm.getMainForm();
			printer.SetDefaultVehicles(mf.contact.NumVehicles);
      printer.CustomerName = mf.contact.customer.Company.Name;
      printer.ProjectName = mf.contact.customer.Project.Name;
			printPreviewDialog.ShowDialog();
			}

    private void PreviewCOO()
      {
      // Same as PreviewROI, for the cost-of-ownership report.
      COOPrinter printer = new LanleNo.COOPrinter(false, true);
      printer.mf = this;
      printer.Preview = true;
      printPreviewDialog.Document = printer.PrintDoc;
      MainForm mf = MainForm.getMainForm();
      printer.SetDefaultVehicles(mf.contact.NumVehicles);
      printer.CustomerName = mf.contact.customer.Company.Name;
      printer.ProjectName = mf.contact.customer.Project.Name;
      printPreviewDialog.ShowDialog();
      }

    private void mPreviewFeasibility_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
			PreviewFeasibility();
      }

		public void PreviewFeasibility( )
      {
      if (!contact.feasibility.VehiclesActive()) return;

      // Screen values are copied into the contact before the printer reads the vehicles, whereas
      // PrintFeasibility does this only after the user confirms the dialog.
      SaveToData();
      
			FeasibilityPrinter printer = new LanleNo.FeasibilityPrinter(false, this, true);
			printPreviewDialog.Document = printer.PrintDoc;
			printer.ShiftSchedule = GetShiftSchedule();
			printer.CustomerName = contact.customer.Company.Name;
			foreach(VehicleData vehicle in contact.feasibility.vehicleData)
				{
				if(vehicle != null)
					{
					if(vehicle.InUse)
						printer.AddVehicle(vehicle);
					}
				}
			printPreviewDialog.ShowDialog();
      }

    private void mPreviewRecommendation_Click(object sender, EventArgs e)
      {
			PrepareForPrinting( );
      // Same preview setup as the ROI report, using PrintDoc.
      RecommendationPrinter printer = new RecommendationPrinter(false, true);
			printer.mf = this;
			printer.Preview = true;
      printPreviewDialog.Document = printer.PrintDoc;
			MainForm mf = MainForm.getMainForm();
      printer.CustomerName = mf.contact.customer.Company.Name;
      printer.ProjectName = mf.contact.customer.Project.Name;
			printPreviewDialog.ShowDialog();
      }


    private void mnuUserInformation_Click(object sender, EventArgs e)
      {
      // Shown modally.
      Forms.UserForm uf = new UserForm();
      uf.ShowDialog();
      }

    private void mnuSendEmail_Click(object sender, EventArgs e)
    {
        // Does nothing for an untitled contact, and sends the saved file without saving first.
        if (fileName != "") SendEmailInteractive(fileName);
    }

    /// <summary>
    /// Parent menu item; its submenu entries do the printing, so this handler is empty.
    /// </summary>
    private void mPrint_Click(object sender, EventArgs e)
      {

      }

    private void mPrintPreview_Click(object sender, EventArgs e)
      {

      }

    private void mPDF_Click(object sender, EventArgs e)
      {

      }

    #endregion
		
	}
}
