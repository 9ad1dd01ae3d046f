namespace LanleNo.BaseControls
{
    partial class TotalBase
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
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
            this.TotalField = new C1.Win.C1Input.C1NumericEdit();
            this.contextSavings = new System.Windows.Forms.ContextMenu();
            this.mMenuOverride = new System.Windows.Forms.MenuItem();
            this.menuItem5 = new System.Windows.Forms.MenuItem();
            this.mnuCut = new System.Windows.Forms.MenuItem();
            this.mnuCopy = new System.Windows.Forms.MenuItem();
            this.mnuPaste = new System.Windows.Forms.MenuItem();
            ((System.ComponentModel.ISupportInitialize)(this.TotalField)).BeginInit();
            this.SuspendLayout();
            // 
            // TotalField
            // 
            this.TotalField.ContextMenu = this.contextSavings;
            this.TotalField.CustomFormat = "$###,###,###,###";
            this.TotalField.ErrorInfo.BeepOnError = true;
            this.TotalField.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.TotalField.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat;
            this.TotalField.Location = new System.Drawing.Point(0, 0);
            this.TotalField.Name = "TotalField";
            this.TotalField.NullText = "0";
            this.TotalField.ShowFocusRectangle = true;
            this.TotalField.Size = new System.Drawing.Size(120, 22);
            this.TotalField.TabIndex = 4;
            this.TotalField.Tag = null;
            this.TotalField.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.TotalField.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.TotalField.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown;
            this.TotalField.TextChanged += new System.EventHandler(this.TotalField_TextChanged);
            this.TotalField.ValueChanged += new System.EventHandler(this.TotalField_ValueChanged);
            this.TotalField.DropDownOpened += new System.EventHandler(this.TotalField_DropDownOpened);
            this.TotalField.DropDownClosed += new C1.Win.C1Input.DropDownClosedEventHandler(this.TotalField_DropDownClosed);
            this.TotalField.ValidationError += new C1.Win.C1Input.ValidationErrorEventHandler(this.TotalField_ValidationError);
            // 
            // contextSavings
            // 
            this.contextSavings.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mMenuOverride,
            this.menuItem5,
            this.mnuCut,
            this.mnuCopy,
            this.mnuPaste});
            this.contextSavings.Popup += new System.EventHandler(this.contextSavings_Popup);
            // 
            // mMenuOverride
            // 
            this.mMenuOverride.DefaultItem = true;
            this.mMenuOverride.Index = 0;
            this.mMenuOverride.Text = "&Override";
            this.mMenuOverride.Click += new System.EventHandler(this.mMenuOverride_Click);
            // 
            // menuItem5
            // 
            this.menuItem5.Index = 1;
            this.menuItem5.Text = "-";
            // 
            // mnuCut
            // 
            this.mnuCut.Index = 2;
            this.mnuCut.Text = "C&ut";
            this.mnuCut.Visible = false;
            this.mnuCut.Click += new System.EventHandler(this.mnuCut_Click);
            // 
            // mnuCopy
            // 
            this.mnuCopy.Index = 3;
            this.mnuCopy.Text = "&Copy";
            this.mnuCopy.Visible = false;
            this.mnuCopy.Click += new System.EventHandler(this.mnuCopy_Click);
            // 
            // mnuPaste
            // 
            this.mnuPaste.Index = 4;
            this.mnuPaste.Text = "&Paste";
            this.mnuPaste.Visible = false;
            this.mnuPaste.Click += new System.EventHandler(this.mnuPaste_Click);
            // 
            // TotalBase
            // 
            this.Controls.Add(this.TotalField);
            this.Name = "TotalBase";
            this.Size = new System.Drawing.Size(120, 24);
            this.Load += new System.EventHandler(this.TotalBase_Load);
            ((System.ComponentModel.ISupportInitialize)(this.TotalField)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private C1.Win.C1Input.C1NumericEdit TotalField;
        private System.Windows.Forms.ContextMenu contextSavings;
        private System.Windows.Forms.MenuItem mMenuOverride;
        private System.Windows.Forms.MenuItem mnuCut;
        private System.Windows.Forms.MenuItem mnuCopy;
        private System.Windows.Forms.MenuItem mnuPaste;
        private System.Windows.Forms.MenuItem menuItem5;
    }
}
