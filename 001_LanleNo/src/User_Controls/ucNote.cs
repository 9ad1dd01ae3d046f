using System.Drawing;
using System.Windows.Forms;

namespace LanleNo.User_Controls
{
    /// <summary>
    /// A section's note shown under it on a summary page.
    /// </summary>
    public class ucNote : UserControl
    {
        private Label lblNote;

        public ucNote()
        {
            lblNote = new Label();
            lblNote.Dock = DockStyle.Fill;
            lblNote.Font = new Font("Microsoft Sans Serif", 9.75F);
            Controls.Add(lblNote);
            Name = "ucNote";
            Size = new Size(696, 24);
        }

        /// <summary>
        /// Shows the note and returns the height it takes.
        /// </summary>
        public int AddNote(string note)
        {
            lblNote.Text = note;
            Height = TextRenderer.MeasureText(note, lblNote.Font, new Size(Width, 0), TextFormatFlags.WordBreak).Height + 8;
            return Height;
        }
    }
}
