namespace XMLData.InitialValues
{
	/// <summary>
	/// Summary description for General.
	/// </summary>
	public class General
	{
		public General()
		{
		}
		/// <summary>
		/// enum Scenario type exists to 
		/// keep track of the type of calculation
		/// so we can filter the calcs
		/// </summary>
		public enum ScenarioType
		{
			FastStandardROI,
			CostOfOwnership
		}
	}
}
