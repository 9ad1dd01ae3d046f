/*
 * Builds a note panel in code and fills it from a ContactDetail with LoadFromData. SaveToData
 * writes the text and check box back into that same object, so it does nothing until a load has
 * happened. CalculateLocationHeight stretches the panel over its host's free space and then calls
 * NoteResize, which keeps the text box inside the panel's margins.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using XMLData;

namespace LanleNo.BaseControls
{
    /// <summary>
    /// The note panel at the foot of a calculator tab: the section's note and whether the summary
    /// shows it, kept in the section's ContactDetail.
    /// </summary>
    public class NoteBase : UserControl
    {
        private Label lblNote;
        private CheckBox chkUseInSummary;
        private TextBox txtNote;
        private ContactDetail detail = null;

        public NoteBase()
        {
            lblNote = new Label();
            lblNote.BackColor = Color.Transparent;
            lblNote.Font = new Font("Tahoma", 9.75F, FontStyle.Bold);
            lblNote.ForeColor = SystemColors.HighlightText;
            lblNote.Location = new Point(8, 4);
            lblNote.Size = new Size(80, 20);
            lblNote.Text = "NOTES";
            chkUseInSummary = new CheckBox();
            chkUseInSummary.BackColor = Color.Transparent;
            chkUseInSummary.Font = new Font("Tahoma", 8.25F, FontStyle.Bold);
            chkUseInSummary.ForeColor = SystemColors.HighlightText;
            chkUseInSummary.Location = new Point(96, 4);
            chkUseInSummary.Size = new Size(200, 20);
            chkUseInSummary.Text = "Show note in summary";
            txtNote = new TextBox();
            txtNote.Location = new Point(8, 28);
            txtNote.Multiline = true;
            txtNote.ScrollBars = ScrollBars.Vertical;
            BackColor = Color.Gray;
            Controls.Add(lblNote);
            Controls.Add(chkUseInSummary);
            Controls.Add(txtNote);
            Name = "NoteBase";
            Size = new Size(904, 105);
            // Fits the text box to the starting 904 by 105 size, giving 888 wide and 69 high below
            // its top of 28.
            NoteResize();
        }

        /// <summary>
        /// Takes the space of the host below its lowest other control.
        /// </summary>
        public void CalculateLocationHeight()
        {
            if (Parent == null) return;
            int top = 0;
            // The panel takes the host's height below the lowest visible sibling, less an 8 pixel
            // gap, but never less than 52 (text box top plus 24). Controls docked at the bottom
            // are skipped along with the panel itself. For example, a 320 high host whose lowest
            // control ends at 208 gives 320 - 208 - 8 = 104.
            foreach (Control c in Parent.Controls)
                if (c != this && c.Visible && c.Dock != DockStyle.Bottom) top = Math.Max(top, c.Bottom);
            Height = Math.Max(txtNote.Top + 24, Parent.ClientSize.Height - top - 8);
            NoteResize();
        }

        /// <summary>
        /// Fits the note box to the panel.
        /// </summary>
        public void NoteResize()
        {
            // Leaves 8 pixels on each side and below; a panel too small for that gives 0 rather
            // than a negative size.
            txtNote.Size = new Size(Math.Max(0, ClientSize.Width - 16), Math.Max(0, ClientSize.Height - txtNote.Top - 8));
        }

        public void LoadFromData(ContactDetail Detail)
        {
            detail = Detail;
            txtNote.Text = detail.Note;
            chkUseInSummary.Checked = detail.UseNoteInSummary;
        }

        public void SaveToData()
        {
            if (detail == null) return;
            detail.Note = txtNote.Text;
            detail.UseNoteInSummary = chkUseInSummary.Checked;
        }
    }
}
