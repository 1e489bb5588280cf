namespace ValvaBex._0 {
    
    
    /// <summary>
    /// The addresses Form1 opens are added to ListBox1.
    /// </summary>
    public partial class History : System.Windows.Forms.Form {
        
        /// <summary>
        /// The theme handlers store this window's colour under "hstry".
        /// </summary>
        private void History_Load(object sender, System.EventArgs e) {
            this.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.hstry;
        }
    }
}
