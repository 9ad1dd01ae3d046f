namespace LanleNo
{
    /// <summary>
    /// Addresses opened by the "Learn More" links of the tab bars.
    /// </summary>
    public static class LearnMoreLink
    {
        /// <summary>
        /// The code names no address for this page, so the link opens an empty page.
        /// </summary>
        public static string custCompanyLink = "about:blank";
    }
}
