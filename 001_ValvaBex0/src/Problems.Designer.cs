namespace ValvaBex._0 {
    using Microsoft.VisualBasic.CompilerServices;
    using System.Diagnostics;
    
    
    /// <summary>
    /// The report form that the Settings window's link shows.
    /// </summary>
    [DesignerGenerated()]
    public partial class Problems : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components ;
        
        [DebuggerNonUserCode()]
        public Problems() {
            InitializeComponent();
        }
        
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if ((disposing && (components != null))) {
                    components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }
        
        [DebuggerStepThrough()]
        private void InitializeComponent() {
            this.SuspendLayout();
            // 
            // Problems
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.ClientSize = new System.Drawing.Size(384, 262);
            this.Name = "Problems";
            this.Text = "Problems";
            this.ResumeLayout(false);

        }
    }
}
