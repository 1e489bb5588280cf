namespace ValvaBex._0 {
    
    
    /// <summary>
    /// The HTML editor window that Form1's HTML button shows.
    /// </summary>
    public partial class HTML : System.Windows.Forms.Form {
        
        /// <summary>
        /// The theme handlers store this window's colour under "HTML".
        /// </summary>
        private void HTML_Load(object sender, System.EventArgs e) {
            this.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.HTML;
        }
    }
}
