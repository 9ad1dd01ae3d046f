/*
 * Base user control whose virtual, empty load and save hooks subclasses override.
 */
using System.Windows.Forms;

namespace LanleNo
{
    public class customerTabControl : UserControl
    {
        public customerTabControl()
        {

        }

        public virtual void LoadFromData()
        {

        }

        public virtual void SaveToData()
        {

        }
    }
}
