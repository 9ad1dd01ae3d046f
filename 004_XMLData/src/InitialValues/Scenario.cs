using XMLData.InitialValues;

namespace XMLData
{
	/// <summary>
	/// Questions asked of a project's scenario type.
	/// </summary>
	public class Scenario
	{
		/// <summary>
		/// True for the cost of ownership scenario, whose report is the COO report; the standard
		/// ROI scenario prints the ROI report.
		/// </summary>
		public static bool IsInfrastructure( General.ScenarioType type )
		{
			return type == General.ScenarioType.CostOfOwnership;
		}
	}
}
