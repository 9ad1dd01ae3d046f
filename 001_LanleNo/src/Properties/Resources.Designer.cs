namespace LanleNo.Properties {
    
    /// <summary>
    ///   The images of Properties/Resources.resx.
    /// </summary>
    internal class Resources {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        internal Resources() {
        }
        
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new global::System.Resources.ResourceManager("LanleNo.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }
        
        internal static global::System.Globalization.CultureInfo Culture {
            get { return resourceCulture; }
            set { resourceCulture = value; }
        }
        
        internal static global::System.Drawing.Bitmap PowerViewProgramBanner {
            get { return ((global::System.Drawing.Bitmap)(ResourceManager.GetObject("PowerViewProgramBanner", resourceCulture))); }
        }
        
        internal static global::System.Drawing.Bitmap PowerViewProgramBanner1 {
            get { return ((global::System.Drawing.Bitmap)(ResourceManager.GetObject("PowerViewProgramBanner1", resourceCulture))); }
        }
    }
}
