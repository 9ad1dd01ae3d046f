using System.Windows.Forms;

namespace LanleNo
{
	/// <summary>
	/// Base tab panel; derived tabs override LoadFromData and SaveToData, which do nothing here.
	/// </summary>
	public class roiTabControl : System.Windows.Forms.UserControl
	{
	

		public roiTabControl()
		{
		}

		/// <summary>
		/// data is updated from the contact; this is called to handle cases where
		/// a user tab control needs to do more.
		/// </summary>
		public virtual void LoadFromData()
		{
		}
		/// <summary>
		/// Called to push edits back to the data; the base version does nothing.
		/// </summary>
		public virtual void SaveToData()
		{
		}

	}
}
