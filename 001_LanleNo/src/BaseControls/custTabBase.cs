/*
 * A panel with an image bar along the top and a hidden "Learn More" label; SetLearnMoreLink sets
 * the label's target, and a click opens it with Process.Start.
 */
using System.Windows.Forms;

namespace LanleNo.BaseControls
{
    public partial class custTabBase : UserControl
    {
        public custTabBase()
        {
            InitializeComponent();
        }

        public void SetLearnMoreLink(string link)
        {
            // Removing any earlier link first means the label only ever holds one link, which
            // covers its whole text.
            if (lnkLearnMore.Links.Count > 0)
            {
                lnkLearnMore.Links.RemoveAt(0);
            }

            lnkLearnMore.Links.Add(0, lnkLearnMore.Text.Length, link);
        }

        private void lnkLearnMore_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            System.Diagnostics.Process.Start(e.Link.LinkData.ToString());
        }
    }
}
