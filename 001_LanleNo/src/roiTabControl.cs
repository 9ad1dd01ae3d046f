using System;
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

		protected bool defaultFinancial = true;
		protected User_Classes.VehicleData vehicle = null;

		/// <summary>
		/// True (the default) works on the contact's ROI data; false on the vehicle given to
		/// SetCustomROI.
		/// </summary>
		public bool DefaultFinancial
		{
			set { defaultFinancial = value; }
		}

		public void SetCustomROI(User_Classes.VehicleData Vehicle)
		{
			vehicle = Vehicle;
		}

		/// <summary>
		/// The ROI data the tab works on; null while there is no contact.
		/// </summary>
		protected XMLData.RentaLiaROI GetROI()
		{
			if (!defaultFinancial) return vehicle.customROI;
			MainForm main = MainForm.getMainForm();
			if (main.contact == null) return null;
			return main.contact.roi;
		}

		protected int NumVehicles()
		{
			if (!defaultFinancial) return vehicle.NumFleet;
			return MainForm.getMainForm().contact.NumVehicles;
		}

		/// <summary>
		/// Resets a negative input to 0 and returns the input's value.
		/// </summary>
		protected static decimal Input(C1.Win.C1Input.C1NumericEdit num)
		{
			if (Convert.ToDecimal(num.Value) < 0) num.Value = 0;
			return Convert.ToDecimal(num.Value);
		}

	}
}
