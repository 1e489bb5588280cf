namespace ValvaBex._0 {
    using Microsoft.VisualBasic.CompilerServices;
    using System.Diagnostics;
    
    
    [DesignerGenerated()]
    public partial class HTML : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components ;
        
        [DebuggerNonUserCode()]
        public HTML() {
            Load += new System.EventHandler(HTML_Load);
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
            // HTML
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.ClientSize = new System.Drawing.Size(384, 262);
            this.Name = "HTML";
            this.Text = "HTML";
            this.ResumeLayout(false);

        }
    }
}
