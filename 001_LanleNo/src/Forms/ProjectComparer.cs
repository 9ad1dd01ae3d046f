using System;
using System.Collections;
using System.Windows.Forms;

namespace LanleNo.Forms
{
	/// <summary>
	/// Orders the project manager's list by file name, ignoring case.
	/// </summary>
	public class ProjectComparer : IComparer
	{
		public int Compare(object x, object y)
		{
			return String.Compare(((ListViewItem)x).Text, ((ListViewItem)y).Text, StringComparison.OrdinalIgnoreCase);
		}
	}
}
