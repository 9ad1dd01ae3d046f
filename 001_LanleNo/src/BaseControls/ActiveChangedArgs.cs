/*
 * Event data holding an active flag, plus handler delegates for active changes and override
 * clearing.
 */
using System;
namespace LanleNo.BaseControls
{
    public class ActiveChangedArgs : EventArgs
    {
        public ActiveChangedArgs(bool IsActive)
        {
            this.IsActive = IsActive;
        }

        public bool IsActive { get; set; }
    }

    public delegate void ActiveChangedEventHandler(object sender, ActiveChangedArgs e);
    /// <summary>
    /// Takes plain EventArgs, so no extra data travels with it.
    /// </summary>
    public delegate void ClearOverrideEventHandler(object sender, EventArgs e);  
}
