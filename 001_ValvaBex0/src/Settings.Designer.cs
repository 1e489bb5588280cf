namespace ValvaBex._0 {
    using System.Runtime.CompilerServices;
    using Microsoft.VisualBasic.CompilerServices;
    using System.Diagnostics;
    
    
    [DesignerGenerated()]
    public partial class Settings : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components ;
        
        private System.Windows.Forms.MenuStrip _MenuStrip1;
        
        private System.Windows.Forms.ToolStripMenuItem _ThemesToolStripMenuItem;
        
        private System.Windows.Forms.ToolStripMenuItem _DafaultToolStripMenuItem;
        
        private System.Windows.Forms.ToolStripMenuItem _BlueToolStripMenuItem;
        
        private System.Windows.Forms.ToolStripMenuItem _MaroonToolStripMenuItem;
        
        private System.Windows.Forms.ToolStripMenuItem _LimeGreenToolStripMenuItem;
        
        private System.Windows.Forms.ToolStripMenuItem _HunterGreenToolStripMenuItem;
        
        private System.Windows.Forms.CheckBox _CheckBox1;
        
        private System.Windows.Forms.CheckBox _CheckBox2;
        
        private System.Windows.Forms.Button _Button1;
        
        private System.Windows.Forms.TextBox _TextBox1;
        
        private System.Windows.Forms.Label _Label1;
        
        private System.Windows.Forms.Button _Button2;
        
        private System.Windows.Forms.CheckBox _CheckBox3;
        
        private System.Windows.Forms.RadioButton _RadioButton1;
        
        private System.Windows.Forms.RadioButton _RadioButton2;
        
        private System.Windows.Forms.RadioButton _RadioButton3;
        
        private System.Windows.Forms.Button _Button3;
        
        private System.Windows.Forms.LinkLabel _LinkLabel1;
        
        private System.Windows.Forms.PictureBox _PictureBox1;
        
        [DebuggerNonUserCode()]
        public Settings() {
            FormClosing += new System.Windows.Forms.FormClosingEventHandler(Settings_FormClosing);
            Load += new System.EventHandler(Settings_Load);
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Settings));
            MenuStrip1 = new System.Windows.Forms.MenuStrip();
            ThemesToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            DafaultToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            BlueToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            MaroonToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            LimeGreenToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            HunterGreenToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            CheckBox1 = new System.Windows.Forms.CheckBox();
            CheckBox2 = new System.Windows.Forms.CheckBox();
            Button1 = new System.Windows.Forms.Button();
            TextBox1 = new System.Windows.Forms.TextBox();
            Label1 = new System.Windows.Forms.Label();
            Button2 = new System.Windows.Forms.Button();
            CheckBox3 = new System.Windows.Forms.CheckBox();
            RadioButton1 = new System.Windows.Forms.RadioButton();
            RadioButton2 = new System.Windows.Forms.RadioButton();
            RadioButton3 = new System.Windows.Forms.RadioButton();
            Button3 = new System.Windows.Forms.Button();
            LinkLabel1 = new System.Windows.Forms.LinkLabel();
            PictureBox1 = new System.Windows.Forms.PictureBox();
            MenuStrip1.SuspendLayout(); ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // MenuStrip1
            // 
            this.MenuStrip1.BackColor = System.Drawing.Color.Gray;
            this.MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
                        this.ThemesToolStripMenuItem});
            this.MenuStrip1.Location = new System.Drawing.Point(0, 0);
            this.MenuStrip1.Name = "MenuStrip1";
            this.MenuStrip1.Size = new System.Drawing.Size(374, 24);
            this.MenuStrip1.TabIndex = 0;
            this.MenuStrip1.Text = "MenuStrip1";
            // 
            // ThemesToolStripMenuItem
            // 
            this.ThemesToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
                        this.DafaultToolStripMenuItem,
                        this.BlueToolStripMenuItem,
                        this.MaroonToolStripMenuItem,
                        this.LimeGreenToolStripMenuItem,
                        this.HunterGreenToolStripMenuItem});
            this.ThemesToolStripMenuItem.Name = "ThemesToolStripMenuItem";
            this.ThemesToolStripMenuItem.Size = new System.Drawing.Size(61, 20);
            this.ThemesToolStripMenuItem.Text = "Themes";
            // 
            // DafaultToolStripMenuItem
            // 
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.DafaultToolStripMenuItem.Name = "DafaultToolStripMenuItem";
            this.DafaultToolStripMenuItem.Size = new System.Drawing.Size(145, 22);
            this.DafaultToolStripMenuItem.Text = "Default";
            // 
            // BlueToolStripMenuItem
            // 
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem";
            this.BlueToolStripMenuItem.Size = new System.Drawing.Size(145, 22);
            this.BlueToolStripMenuItem.Text = "Blue";
            // 
            // MaroonToolStripMenuItem
            // 
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.MaroonToolStripMenuItem.Name = "MaroonToolStripMenuItem";
            this.MaroonToolStripMenuItem.Size = new System.Drawing.Size(145, 22);
            this.MaroonToolStripMenuItem.Text = "Maroon";
            // 
            // LimeGreenToolStripMenuItem
            // 
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.LimeGreenToolStripMenuItem.Name = "LimeGreenToolStripMenuItem";
            this.LimeGreenToolStripMenuItem.Size = new System.Drawing.Size(145, 22);
            this.LimeGreenToolStripMenuItem.Text = "Lime Green";
            // 
            // HunterGreenToolStripMenuItem
            // 
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.HunterGreenToolStripMenuItem.Name = "HunterGreenToolStripMenuItem";
            this.HunterGreenToolStripMenuItem.Size = new System.Drawing.Size(145, 22);
            this.HunterGreenToolStripMenuItem.Text = "Hunter Green";
            // 
            // CheckBox1
            // 
            this.CheckBox1.AutoSize = true;
            this.CheckBox1.BackColor = System.Drawing.Color.Transparent;
            this.CheckBox1.Location = new System.Drawing.Point(12, 27);
            this.CheckBox1.Name = "CheckBox1";
            this.CheckBox1.Size = new System.Drawing.Size(121, 17);
            this.CheckBox1.TabIndex = 1;
            this.CheckBox1.Text = "Show Clock Gadget";
            this.CheckBox1.UseVisualStyleBackColor = false;
            // 
            // CheckBox2
            // 
            this.CheckBox2.AutoSize = true;
            this.CheckBox2.BackColor = System.Drawing.Color.Transparent;
            this.CheckBox2.Location = new System.Drawing.Point(12, 50);
            this.CheckBox2.Name = "CheckBox2";
            this.CheckBox2.Size = new System.Drawing.Size(154, 17);
            this.CheckBox2.TabIndex = 2;
            this.CheckBox2.Text = "Show HTML Editor Gadget";
            this.CheckBox2.UseVisualStyleBackColor = false;
            // 
            // Button1
            // 
            this.Button1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.Button1.Location = new System.Drawing.Point(287, 288);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(75, 23);
            this.Button1.TabIndex = 3;
            this.Button1.Text = "Close";
            this.Button1.UseVisualStyleBackColor = true;
            // 
            // TextBox1
            // 
            this.TextBox1.Location = new System.Drawing.Point(12, 190);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(350, 20);
            this.TextBox1.TabIndex = 4;
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Segoe Script", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label1.Location = new System.Drawing.Point(7, 162);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(167, 25);
            this.Label1.TabIndex = 5;
            this.Label1.Text = "Change Homepage :";
            // 
            // Button2
            // 
            this.Button2.Location = new System.Drawing.Point(208, 216);
            this.Button2.Name = "Button2";
            this.Button2.Size = new System.Drawing.Size(154, 23);
            this.Button2.TabIndex = 6;
            this.Button2.Text = "Set as new Homepage";
            this.Button2.UseVisualStyleBackColor = true;
            // 
            // CheckBox3
            // 
            this.CheckBox3.AutoSize = true;
            this.CheckBox3.BackColor = System.Drawing.Color.Transparent;
            this.CheckBox3.Location = new System.Drawing.Point(12, 73);
            this.CheckBox3.Name = "CheckBox3";
            this.CheckBox3.Size = new System.Drawing.Size(128, 17);
            this.CheckBox3.TabIndex = 7;
            this.CheckBox3.Text = "Show Search Gadget";
            this.CheckBox3.UseVisualStyleBackColor = false;
            // 
            // RadioButton1
            // 
            this.RadioButton1.AutoSize = true;
            this.RadioButton1.Location = new System.Drawing.Point(28, 96);
            this.RadioButton1.Name = "RadioButton1";
            this.RadioButton1.Size = new System.Drawing.Size(59, 17);
            this.RadioButton1.TabIndex = 8;
            this.RadioButton1.TabStop = true;
            this.RadioButton1.Text = "Google";
            this.RadioButton1.UseVisualStyleBackColor = true;
            // 
            // RadioButton2
            // 
            this.RadioButton2.AutoSize = true;
            this.RadioButton2.Location = new System.Drawing.Point(28, 119);
            this.RadioButton2.Name = "RadioButton2";
            this.RadioButton2.Size = new System.Drawing.Size(65, 17);
            this.RadioButton2.TabIndex = 9;
            this.RadioButton2.TabStop = true;
            this.RadioButton2.Text = "Youtube";
            this.RadioButton2.UseVisualStyleBackColor = true;
            // 
            // RadioButton3
            // 
            this.RadioButton3.AutoSize = true;
            this.RadioButton3.Location = new System.Drawing.Point(28, 142);
            this.RadioButton3.Name = "RadioButton3";
            this.RadioButton3.Size = new System.Drawing.Size(46, 17);
            this.RadioButton3.TabIndex = 10;
            this.RadioButton3.TabStop = true;
            this.RadioButton3.Text = "Bing";
            this.RadioButton3.UseVisualStyleBackColor = true;
            // 
            // Button3
            // 
            this.Button3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.Button3.BackColor = System.Drawing.Color.Transparent;
            this.Button3.Location = new System.Drawing.Point(208, 1);
            this.Button3.Name = "Button3";
            this.Button3.Size = new System.Drawing.Size(154, 23);
            this.Button3.TabIndex = 11;
            this.Button3.Text = "Restart Dorlavio Browser 4";
            this.Button3.UseVisualStyleBackColor = false;
            // 
            // LinkLabel1
            // 
            this.LinkLabel1.AutoSize = true;
            this.LinkLabel1.BackColor = System.Drawing.Color.Transparent;
            this.LinkLabel1.Location = new System.Drawing.Point(9, 314);
            this.LinkLabel1.Name = "LinkLabel1";
            this.LinkLabel1.Size = new System.Drawing.Size(319, 13);
            this.LinkLabel1.TabIndex = 12;
            this.LinkLabel1.TabStop = true;
            this.LinkLabel1.Text = "Experiencing Problems, or want to Comment, or Suggest any ideas";
            // 
            // PictureBox1
            // 
            this.PictureBox1.BackColor = System.Drawing.Color.Transparent;
            this.PictureBox1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("PictureBox1.BackgroundImage")));
            this.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center;
            this.PictureBox1.Location = new System.Drawing.Point(172, 27);
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.Size = new System.Drawing.Size(190, 157);
            this.PictureBox1.TabIndex = 13;
            this.PictureBox1.TabStop = false;
            // 
            // Settings
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.ClientSize = new System.Drawing.Size(374, 336);
            this.Controls.Add(this.PictureBox1);
            this.Controls.Add(this.LinkLabel1);
            this.Controls.Add(this.Button3);
            this.Controls.Add(this.RadioButton3);
            this.Controls.Add(this.RadioButton2);
            this.Controls.Add(this.RadioButton1);
            this.Controls.Add(this.CheckBox3);
            this.Controls.Add(this.Button2);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.TextBox1);
            this.Controls.Add(this.Button1);
            this.Controls.Add(this.CheckBox2);
            this.Controls.Add(this.CheckBox1);
            this.Controls.Add(this.MenuStrip1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MainMenuStrip = this.MenuStrip1;
            this.Name = "Settings";
            this.Text = "Settings";
            this.MenuStrip1.ResumeLayout(false);
            this.MenuStrip1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        
        internal virtual System.Windows.Forms.MenuStrip MenuStrip1 {
            [DebuggerNonUserCode()]
            get {
                return this._MenuStrip1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._MenuStrip1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem ThemesToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._ThemesToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._ThemesToolStripMenuItem = value;
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem DafaultToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._DafaultToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.DefaultToolStripMenuItem_Click);
                if ((this._DafaultToolStripMenuItem != null)) {
                    this._DafaultToolStripMenuItem.Click -= value_default;
                }
                this._DafaultToolStripMenuItem = value;
                if ((this._DafaultToolStripMenuItem != null)) {
                    this._DafaultToolStripMenuItem.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem BlueToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._BlueToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.BlueToolStripMenuItem_Click);
                if ((this._BlueToolStripMenuItem != null)) {
                    this._BlueToolStripMenuItem.Click -= value_default;
                }
                this._BlueToolStripMenuItem = value;
                if ((this._BlueToolStripMenuItem != null)) {
                    this._BlueToolStripMenuItem.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem MaroonToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._MaroonToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.MaroonToolStripMenuItem_Click);
                if ((this._MaroonToolStripMenuItem != null)) {
                    this._MaroonToolStripMenuItem.Click -= value_default;
                }
                this._MaroonToolStripMenuItem = value;
                if ((this._MaroonToolStripMenuItem != null)) {
                    this._MaroonToolStripMenuItem.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem LimeGreenToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._LimeGreenToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.LimeGreenToolStripMenuItem_Click);
                if ((this._LimeGreenToolStripMenuItem != null)) {
                    this._LimeGreenToolStripMenuItem.Click -= value_default;
                }
                this._LimeGreenToolStripMenuItem = value;
                if ((this._LimeGreenToolStripMenuItem != null)) {
                    this._LimeGreenToolStripMenuItem.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ToolStripMenuItem HunterGreenToolStripMenuItem {
            [DebuggerNonUserCode()]
            get {
                return this._HunterGreenToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.HunterGreenToolStripMenuItem_Click);
                if ((this._HunterGreenToolStripMenuItem != null)) {
                    this._HunterGreenToolStripMenuItem.Click -= value_default;
                }
                this._HunterGreenToolStripMenuItem = value;
                if ((this._HunterGreenToolStripMenuItem != null)) {
                    this._HunterGreenToolStripMenuItem.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.CheckBox CheckBox1 {
            [DebuggerNonUserCode()]
            get {
                return this._CheckBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.CheckBox1_CheckedChanged);
                if ((this._CheckBox1 != null)) {
                    this._CheckBox1.CheckedChanged -= value_default;
                }
                this._CheckBox1 = value;
                if ((this._CheckBox1 != null)) {
                    this._CheckBox1.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.CheckBox CheckBox2 {
            [DebuggerNonUserCode()]
            get {
                return this._CheckBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.CheckBox2_CheckedChanged);
                if ((this._CheckBox2 != null)) {
                    this._CheckBox2.CheckedChanged -= value_default;
                }
                this._CheckBox2 = value;
                if ((this._CheckBox2 != null)) {
                    this._CheckBox2.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button Button1 {
            [DebuggerNonUserCode()]
            get {
                return this._Button1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.Button1_Click);
                if ((this._Button1 != null)) {
                    this._Button1.Click -= value_default;
                }
                this._Button1 = value;
                if ((this._Button1 != null)) {
                    this._Button1.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.TextBox TextBox1 {
            [DebuggerNonUserCode()]
            get {
                return this._TextBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._TextBox1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label1 {
            [DebuggerNonUserCode()]
            get {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._Label1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button Button2 {
            [DebuggerNonUserCode()]
            get {
                return this._Button2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.Button2_Click);
                if ((this._Button2 != null)) {
                    this._Button2.Click -= value_default;
                }
                this._Button2 = value;
                if ((this._Button2 != null)) {
                    this._Button2.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.CheckBox CheckBox3 {
            [DebuggerNonUserCode()]
            get {
                return this._CheckBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.CheckBox3_CheckedChanged);
                if ((this._CheckBox3 != null)) {
                    this._CheckBox3.CheckedChanged -= value_default;
                }
                this._CheckBox3 = value;
                if ((this._CheckBox3 != null)) {
                    this._CheckBox3.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton RadioButton1 {
            [DebuggerNonUserCode()]
            get {
                return this._RadioButton1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.RadioButton1_CheckedChanged);
                if ((this._RadioButton1 != null)) {
                    this._RadioButton1.CheckedChanged -= value_default;
                }
                this._RadioButton1 = value;
                if ((this._RadioButton1 != null)) {
                    this._RadioButton1.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton RadioButton2 {
            [DebuggerNonUserCode()]
            get {
                return this._RadioButton2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.RadioButton2_CheckedChanged);
                if ((this._RadioButton2 != null)) {
                    this._RadioButton2.CheckedChanged -= value_default;
                }
                this._RadioButton2 = value;
                if ((this._RadioButton2 != null)) {
                    this._RadioButton2.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton RadioButton3 {
            [DebuggerNonUserCode()]
            get {
                return this._RadioButton3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.RadioButton3_CheckedChanged);
                if ((this._RadioButton3 != null)) {
                    this._RadioButton3.CheckedChanged -= value_default;
                }
                this._RadioButton3 = value;
                if ((this._RadioButton3 != null)) {
                    this._RadioButton3.CheckedChanged += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button Button3 {
            [DebuggerNonUserCode()]
            get {
                return this._Button3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.EventHandler value_default = new System.EventHandler(this.Button3_Click);
                if ((this._Button3 != null)) {
                    this._Button3.Click -= value_default;
                }
                this._Button3 = value;
                if ((this._Button3 != null)) {
                    this._Button3.Click += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.LinkLabel LinkLabel1 {
            [DebuggerNonUserCode()]
            get {
                return this._LinkLabel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                System.Windows.Forms.LinkLabelLinkClickedEventHandler value_default = new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.LinkLabel1_LinkClicked);
                if ((this._LinkLabel1 != null)) {
                    this._LinkLabel1.LinkClicked -= value_default;
                }
                this._LinkLabel1 = value;
                if ((this._LinkLabel1 != null)) {
                    this._LinkLabel1.LinkClicked += value_default;
                }
            }
        }
        
        internal virtual System.Windows.Forms.PictureBox PictureBox1 {
            [DebuggerNonUserCode()]
            get {
                return this._PictureBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set {
                this._PictureBox1 = value;
            }
        }
    }
}
