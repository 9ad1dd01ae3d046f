namespace LanleNo.CostOfOwnership
{
    partial class COOEnergyAnnual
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
            this.label6 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.Annual = new C1.Win.C1Input.C1NumericEdit();
            this.Trucks = new C1.Win.C1Input.C1NumericEdit();
            this.VehTotal = new C1.Win.C1Input.C1NumericEdit();
            this.label5 = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.Annual)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Trucks)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.VehTotal)).BeginInit();
            this.SuspendLayout();
            // 
            // Annual
            // 
            this.Annual.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Annual.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.Annual.Increment = new decimal(new int[] {
            1000,
            0,
            0,
            0});
            this.Annual.Location = new System.Drawing.Point(16, 32);
            this.Annual.Name = "Annual";
            this.Annual.Size = new System.Drawing.Size(96, 22);
            this.Annual.TabIndex = 0;
            this.Annual.Tag = null;
            this.Annual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.Annual.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.Annual.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown;
            this.Annual.TextChanged += new System.EventHandler(this.Annual_TextChanged);
            this.Annual.ValueChanged += new System.EventHandler(this.Annual_ValueChanged);
            // 
            // label6
            // 
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label6.Location = new System.Drawing.Point(136, 32);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(16, 16);
            this.label6.TabIndex = 82;
            this.label6.Text = "/";
            // 
            // Trucks
            // 
            this.Trucks.BackColor = System.Drawing.SystemColors.InactiveCaptionText;
            this.Trucks.DataType = typeof(int);
            this.Trucks.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Trucks.FormatType = C1.Win.C1Input.FormatTypeEnum.Integer;
            this.Trucks.Location = new System.Drawing.Point(168, 32);
            this.Trucks.Name = "Trucks";
            this.Trucks.ReadOnly = true;
            this.Trucks.Size = new System.Drawing.Size(72, 22);
            this.Trucks.TabIndex = 81;
            this.Trucks.TabStop = false;
            this.Trucks.Tag = null;
            this.Trucks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.Trucks.Value = 0;
            this.Trucks.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label3
            // 
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label3.Location = new System.Drawing.Point(152, 0);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(136, 24);
            this.label3.TabIndex = 80;
            this.label3.Text = "Number of Vehicles";
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label2.Location = new System.Drawing.Point(24, 0);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(104, 24);
            this.label2.TabIndex = 79;
            this.label2.Text = "Annual Cost";
            // 
            // VehTotal
            // 
            this.VehTotal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.VehTotal.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.VehTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.Currency;
            this.VehTotal.Location = new System.Drawing.Point(312, 32);
            this.VehTotal.Name = "VehTotal";
            this.VehTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None;
            this.VehTotal.ReadOnly = true;
            this.VehTotal.Size = new System.Drawing.Size(72, 22);
            this.VehTotal.TabIndex = 107;
            this.VehTotal.TabStop = false;
            this.VehTotal.Tag = null;
            this.VehTotal.Value = new decimal(new int[] {
            0,
            0,
            0,
            0});
            this.VehTotal.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.None;
            // 
            // label5
            // 
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.label5.Location = new System.Drawing.Point(312, 0);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(80, 24);
            this.label5.TabIndex = 106;
            this.label5.Text = "Per Vehicle";
            // 
            // COOEnergyAnnual
            // 
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.VehTotal);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.Annual);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.Trucks);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.label2);
            this.Name = "COOEnergyAnnual";
            this.Size = new System.Drawing.Size(392, 56);
            this.VisibleChanged += new System.EventHandler(this.COOEnergyAnnual_VisibleChanged);
            ((System.ComponentModel.ISupportInitialize)(this.Annual)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Trucks)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.VehTotal)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion
        private C1.Win.C1Input.C1NumericEdit Annual;
        private C1.Win.C1Input.C1NumericEdit Trucks;
        private C1.Win.C1Input.C1NumericEdit VehTotal;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label2;
    }
}
