// Stand-in for RentaLiaLicensing, the maker's licence library: only the types the code names.
// It holds no licence logic and grants no licence.
namespace RentaLiaLicensing
{
	/// <summary>The licence of the sales-support program.</summary>
	public class FastLookLicense
	{
	}

	/// <summary>The licence of the data manager.</summary>
	public class MPMLicense
	{
	}
}
