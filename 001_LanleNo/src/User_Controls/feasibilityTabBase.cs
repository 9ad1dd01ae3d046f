namespace LanleNo.User_Controls
{
    /// <summary>
    /// Header strip of the vehicle screen tabs: the bar and the Learn More link of custTabBase.
    /// </summary>
    public class feasibilityTabBase : BaseControls.custTabBase
    {
    }
}
