namespace LanleNo.User_Controls
{
    /// <summary>
    /// Header strip of the recommendation screen: the bar and the Learn More link of custTabBase.
    /// </summary>
    public class proposalTabBase : BaseControls.custTabBase
    {
    }
}
