namespace XMLData.COMMON
{
	/// <summary>
	/// The namespace the XML containers import for shared helpers; it holds none yet.
	/// </summary>
	internal static class Common
	{
	}
}
