using System;
using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.BaseControls
{
    /// <summary>
    /// The bar across the top of a calculator tab. Its hosts name it "Base"; its check box says
    /// whether the tab's figures go into the summary.
    /// </summary>
    public class TabBase : UserControl
    {
        public event ActiveChangedEventHandler ChangeActive;

        private CheckBox chkActive;

        public TabBase()
        {
            chkActive = new CheckBox();
            chkActive.BackColor = Color.Transparent;
            chkActive.Font = new Font("Tahoma", 8.25F, FontStyle.Bold);
            chkActive.ForeColor = Color.White;
            chkActive.Location = new Point(8, 24);
            chkActive.Size = new Size(240, 20);
            chkActive.Text = "Include in summary";
            chkActive.CheckedChanged += new EventHandler(chkActive_CheckedChanged);
            BackColor = Color.Gray;
            Controls.Add(chkActive);
            Name = "Base";
            Size = new Size(584, 48);
        }

        public bool flgActive
        {
            get { return chkActive.Checked; }
            set { chkActive.Checked = value; }
        }

        /// <summary>
        /// Shows the state loaded from the data.
        /// </summary>
        public void InitialState(bool active)
        {
            flgActive = active;
        }

        private void chkActive_CheckedChanged(object sender, EventArgs e)
        {
            if (ChangeActive != null) ChangeActive(this, new ActiveChangedArgs(chkActive.Checked));
        }
    }
}
