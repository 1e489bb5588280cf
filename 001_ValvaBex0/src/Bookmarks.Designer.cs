namespace ValvaBex._0 {
    using Microsoft.VisualBasic.CompilerServices;
    using System.Diagnostics;
    
    
    [DesignerGenerated()]
    public partial class Bookmarks : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components ;
        
        [DebuggerNonUserCode()]
        public Bookmarks() {
            Load += new System.EventHandler(Bookmarks_Load);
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
            // Bookmarks
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.ClientSize = new System.Drawing.Size(384, 262);
            this.Name = "Bookmarks";
            this.Text = "Bookmarks";
            this.ResumeLayout(false);

        }
    }
}
