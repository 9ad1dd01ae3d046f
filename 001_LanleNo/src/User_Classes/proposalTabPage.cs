/*
 * A tab page type that adds nothing to the base TabPage yet.
 */
using System.Windows.Forms;

namespace LanleNo.User_Classes
{
    public class proposalTabPage: TabPage
    {
        public proposalTabPage()
        {
        }

    }
}
