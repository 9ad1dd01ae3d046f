namespace LanleNo.BaseControls
{
    /// <summary>
    /// Text of the figures printed in the report tables.
    /// </summary>
    public static class NumPrint
    {
        public static string PDecCurrency(decimal value)
        {
            return value.ToString("C0");
        }

        public static string PDecHours(decimal value)
        {
            return value.ToString("#,##0.##");
        }

        public static string PDecYears(decimal value)
        {
            return value.ToString("0.#");
        }
    }
}
