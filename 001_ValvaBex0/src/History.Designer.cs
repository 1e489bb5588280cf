namespace ValvaBex._0 {
    using System.Runtime.CompilerServices;
    using Microsoft.VisualBasic.CompilerServices;
    using System.Diagnostics;
    
    
    [DesignerGenerated()]
    public partial class History : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components ;
        
        private System.Windows.Forms.ListBox _ListBox1;
        
        [DebuggerNonUserCode()]
        public History() {
            Load += new System.EventHandler(History_Load);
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
            ListBox1 = new System.Windows.Forms.ListBox();
            this.SuspendLayout();
            // 
            // ListBox1
            // 
            this.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ListBox1.FormattingEnabled = true;
            this.ListBox1.Location = new System.Drawing.Point(0, 0);
            this.ListBox1.Name = "ListBox1";
            this.ListBox1.Size = new System.Drawing.Size(384, 262);
            this.ListBox1.TabIndex = 0;
            // 
            // History
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.ClientSize = new System.Drawing.Size(384, 262);
            this.Controls.Add(this.ListBox1);
            this.Name = "History";
            this.Text = "History";
            this.ResumeLayout(false);

        }
        
        internal virtual System.Windows.Forms.ListBox ListBox1 {
            [DebuggerNonUserCode()]
            get {
                return this._ListBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._ListBox1 = value;
            }
        }
    }
}
