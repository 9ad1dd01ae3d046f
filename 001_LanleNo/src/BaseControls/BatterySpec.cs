namespace LanleNo.BaseControls
{
    /// <summary>
    /// The text naming a battery.
    /// </summary>
    public static class BatterySpec
    {
        /// <summary>
        /// In battery spec mode the battery is named cells-amps-plates (18-85-13); otherwise
        /// volts/amp hours (36/0750), the form VehicleData.SetBatterySpec reads back.
        /// </summary>
        public static string BatteryPrint(bool specMode, int volts, double ahr, int cells, double amps, int plates)
        {
            if (specMode)
                return cells + "-" + amps + "-" + plates;
            return volts.ToString("00") + "/" + ahr.ToString("0000");
        }
    }
}
