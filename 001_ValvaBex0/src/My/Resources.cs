namespace ValvaBex._0.My.Resources {
    
    
    /// <summary>
    /// The project's resources from My/Resources.resx.
    /// </summary>
    internal class Resources {
        
        private static System.Resources.ResourceManager resourceMan;
        
        internal static System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    resourceMan = new System.Resources.ResourceManager("ValvaBex._0.My.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        /// The image that Form1 draws behind each tab.
        /// </summary>
        internal static System.Drawing.Bitmap tab {
            get {
                return ((System.Drawing.Bitmap)(ResourceManager.GetObject("tab")));
            }
        }
    }
}
