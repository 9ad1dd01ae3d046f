/*
 * A dollar-formatted total field that tracks whether the user has overridden the value the program
 * supplies. A single flag, read through both Overridden and DirectEntry, records the override, and
 * setting it through DirectEntry also colours the field PaleGoldenrod when set or White when
 * cleared. Writes made by the program through Total are skipped while overridden, and they raise
 * nooverride so the change events do not count them as user entries. ttotal keeps the last
 * accepted number, which is restored after invalid input and compared when the drop-down closes.
 * The context menu's Override item toggles the flag and raises ClearOverride when it is cleared.
 */
using System;
using System.Drawing;
using System.Windows.Forms;


namespace LanleNo.BaseControls
{
    public partial class TotalBase : UserControl
    {
        #region Events
        public event ClearOverrideEventHandler ClearOverride;
        #endregion

        #region Variables
        /// <summary>
        /// Backing flag for both Overridden and DirectEntry.
        /// </summary>
        private bool overridden = false;
        /// <summary>
        /// True while the program or the drop-down is changing the field, so TextChanged and
        /// ValueChanged ignore that change.
        /// </summary>
        private bool nooverride = false;
        /// <summary>
        /// Last accepted value; the field is reset to it on a validation error, and it is compared
        /// with the field when the drop-down closes.
        /// </summary>
        private decimal ttotal;
        #endregion

        public TotalBase()
        {
            InitializeComponent();
        }

        #region Events

        private void TotalField_TextChanged(object sender, EventArgs e)
        {
            // Any text change made outside a nooverride window counts as a user entry and marks
            // the total overridden.
            if (nooverride) return;

            DirectEntry = true;
        }

        private void TotalField_ValueChanged(object sender, EventArgs e)
        {
            // An empty or invalid entry leaves ttotal holding the last good number.
            if (!nooverride && !(TotalField.Value is DBNull)) ttotal = Convert.ToDecimal(TotalField.Value);
        }

        #endregion

        #region Public Properties

        public int Value
        {
            // Convert.ToInt32 rounds the decimal to the nearest integer, with halves going to the
            // even number: 2.5 gives 2 and 3.5 gives 4.
            get { return Convert.ToInt32(TotalField.Value); }
            set { TotalField.Value = value; }
        }

        private void contextSavings_Popup(object sender, EventArgs e)
        {
            // The check mark is refreshed from the flag each time the menu opens.
            if (overridden) mMenuOverride.Checked = true;
            else mMenuOverride.Checked = false;
        }

        private void mMenuOverride_Click(object sender, EventArgs e)
        {
            // Flips the override. When it is cleared, ClearOverride lets a subscriber supply a new
            // total; if nothing is subscribed, the null invocation throws and the catch absorbs
            // it.
            DirectEntry = !overridden;

            if (!DirectEntry)
            {
                try
                {
                    ClearOverride(this, e);
                }
                catch (Exception exError) { }
            }
        }

        private void TotalBase_Load(object sender, EventArgs e)
        {
            // Applies the colour that matches any Overridden value set before the control loads.
            DirectEntry = overridden;
        }

        private void mnuCut_Click(object sender, EventArgs e)
        {
            
        }

        private void mnuCopy_Click(object sender, EventArgs e)
        {
            
        }

        private void mnuPaste_Click(object sender, EventArgs e)
        {
            
        }

        private void TotalField_DropDownClosed(object sender, EventArgs e)
        {
            try
            {

                // If the drop-down left a value different from the one saved when it opened, that
                // counts as an override.
                if (ttotal != Convert.ToDecimal(TotalField.Value)) DirectEntry = true;

                nooverride = false;
            }
            catch (Exception permExp) { }
        }

        private void TotalField_DropDownOpened(object sender, EventArgs e)
        {
            nooverride = true;
            // Saves the value before the drop-down can change it.
            ttotal = Convert.ToDecimal(TotalField.Value);
        }

        private void TotalField_ValidationError(object sender, C1.Win.C1Input.ValidationErrorEventArgs e)
        {
            // restore the former value if the input format is incorrect (e.Value = DBNull)
            if (e.Value == DBNull.Value) TotalField.Value = ttotal;

        }

        #endregion

        #region Public Methods
        /// <summary>
        /// Gets or Sets the Total
        /// </summary>
        public decimal TotalOverride
        {
            set
            {
                // Writes the value and then forces the override on, so later Total writes are
                // ignored.
                TotalField.Value = value;
                DirectEntry = true;
            }
        }

        public decimal Total
        {
            get
            {
                return Convert.ToDecimal(TotalField.Value);
            }

            set
            {
                // While overridden, a recalculated value is dropped. For example, if the user
                // typed 5000 and the program then sets 4200, the field keeps 5000.
                if (!DirectEntry)
                {
                    nooverride = true;
                    TotalField.Value = value;
                    ttotal = value;
                    nooverride = false;
                }
            }
        }

        /// <summary>
        /// Set if the control has been overridden.
        /// </summary>
        public bool Overridden
        {
            get
            { return overridden;}

            set
            { overridden = value;}
        }

        /// <summary>
        /// Direct entry is true if total has been overridden.
        /// </summary>
        public bool DirectEntry
        {
            get
            { return overridden; }

            // Setting Overridden changes only the flag, but this setter also recolours the field.
            set
            {
                if (value)
                {
                    TotalField.BackColor = Color.PaleGoldenrod;
                    overridden = true;
                }
                else
                {
                    TotalField.BackColor = Color.White;
                    overridden = false;
                };
            }
        }
        #endregion
    }
}
