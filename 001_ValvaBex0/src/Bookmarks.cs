namespace ValvaBex._0 {
    
    
    /// <summary>
    /// The window that Form1's Bookmarks button shows.
    /// </summary>
    public partial class Bookmarks : System.Windows.Forms.Form {
        
        /// <summary>
        /// The theme handlers store this window's colour under "bkmks".
        /// </summary>
        private void Bookmarks_Load(object sender, System.EventArgs e) {
            this.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.bkmks;
        }
    }
}
