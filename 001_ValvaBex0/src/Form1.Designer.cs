using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ValvaBex._0.My;
using ValvaBex._0.My.Resources;

namespace ValvaBex._0
{
	[DesignerGenerated()]
	public partial class Form1 : System.Windows.Forms.Form {
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing) {
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}

		private System.ComponentModel.IContainer components;

		// NOTE: The following procedure is required by the Windows Form Designer
		// It can be modified using the Windows Form Designer.  
		// Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent() {
			this.components = new System.ComponentModel.Container();
			var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.TabControl1 = new System.Windows.Forms.TabControl();
			this.ContextMenuStrip1 = new System.Windows.Forms.ContextMenuStrip(this.components);
			this.AddTabToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.DeleteTabToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.BackgroundWorker1 = new System.ComponentModel.BackgroundWorker();
			this.ComboBox1 = new System.Windows.Forms.ComboBox();
			this.Button4 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button5 = new System.Windows.Forms.Button();
			this.Button1 = new System.Windows.Forms.Button();
			this.ProgressBar1 = new System.Windows.Forms.ProgressBar();
			this.Button6 = new System.Windows.Forms.Button();
			this.Button7 = new System.Windows.Forms.Button();
			this.Button8 = new System.Windows.Forms.Button();
			this.Button9 = new System.Windows.Forms.Button();
			this.Button10 = new System.Windows.Forms.Button();
			this.TextBox1 = new System.Windows.Forms.TextBox();
			this.Button11 = new System.Windows.Forms.Button();
			this.ComboBox2 = new System.Windows.Forms.ComboBox();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Button15 = new System.Windows.Forms.Button();
			this.Button14 = new System.Windows.Forms.Button();
			this.Button13 = new System.Windows.Forms.Button();
			this.Button12 = new System.Windows.Forms.Button();
			this.PrintDialog1 = new System.Windows.Forms.PrintDialog();
			this.Label1 = new System.Windows.Forms.Label();
			this.ContextMenuStrip1.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			this.TabControl1.ContextMenuStrip = this.ContextMenuStrip1;
			this.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed;
			this.TabControl1.Font = new System.Drawing.Font("Segoe Print", 8.25F, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.TabControl1.Location = new System.Drawing.Point(0, 96);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.SelectedIndex = 0;
			this.TabControl1.Size = new System.Drawing.Size(784, 418);
			this.TabControl1.TabIndex = 6;
			this.ContextMenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] { this.AddTabToolStripMenuItem, this.DeleteTabToolStripMenuItem });
			this.ContextMenuStrip1.Name = "ContextMenuStrip1";
			this.ContextMenuStrip1.Size = new System.Drawing.Size(131, 48);
			this.AddTabToolStripMenuItem.Name = "AddTabToolStripMenuItem";
			this.AddTabToolStripMenuItem.Size = new System.Drawing.Size(130, 22);
			this.AddTabToolStripMenuItem.Text = "Add Tab";
			this.DeleteTabToolStripMenuItem.Name = "DeleteTabToolStripMenuItem";
			this.DeleteTabToolStripMenuItem.Size = new System.Drawing.Size(130, 22);
			this.DeleteTabToolStripMenuItem.Text = "Delete Tab";
			this.Timer1.Enabled = true;
			this.ComboBox1.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
			this.ComboBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.ComboBox1.ForeColor = System.Drawing.Color.RoyalBlue;
			this.ComboBox1.FormattingEnabled = true;
			this.ComboBox1.Location = new System.Drawing.Point(124, 5);
			this.ComboBox1.Name = "ComboBox1";
			this.ComboBox1.Size = new System.Drawing.Size(510, 33);
			this.ComboBox1.TabIndex = 3;
			this.Button4.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.Button4.BackColor = System.Drawing.Color.Transparent;
			this.Button4.BackgroundImage = ((System.Drawing.Image)resources.GetObject("Button4.BackgroundImage"));
			this.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button4.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button4.FlatAppearance.BorderSize = 0;
			this.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button4.ForeColor = System.Drawing.SystemColors.Control;
			this.Button4.Location = new System.Drawing.Point(640, 3);
			this.Button4.Name = "Button4";
			this.Button4.Size = new System.Drawing.Size(40, 40);
			this.Button4.TabIndex = 4;
			this.Button4.UseVisualStyleBackColor = false;
			this.Button3.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.Button3.BackColor = System.Drawing.Color.Transparent;
			this.Button3.BackgroundImage = ((System.Drawing.Image)resources.GetObject("Button3.BackgroundImage"));
			this.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button3.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button3.FlatAppearance.BorderSize = 0;
			this.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button3.ForeColor = System.Drawing.SystemColors.Control;
			this.Button3.Location = new System.Drawing.Point(686, 3);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(40, 40);
			this.Button3.TabIndex = 2;
			this.Button3.UseVisualStyleBackColor = false;
			this.Button2.BackgroundImage = ((System.Drawing.Image)resources.GetObject("Button2.BackgroundImage"));
			this.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button2.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button2.FlatAppearance.BorderSize = 0;
			this.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button2.ForeColor = System.Drawing.SystemColors.Control;
			this.Button2.Location = new System.Drawing.Point(78, 3);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(40, 40);
			this.Button2.TabIndex = 1;
			this.Button2.UseVisualStyleBackColor = true;
			this.Button5.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.Button5.BackColor = System.Drawing.Color.Transparent;
			this.Button5.BackgroundImage = ((System.Drawing.Image)resources.GetObject("Button5.BackgroundImage"));
			this.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button5.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button5.FlatAppearance.BorderSize = 0;
			this.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button5.ForeColor = System.Drawing.SystemColors.Control;
			this.Button5.Location = new System.Drawing.Point(741, 3);
			this.Button5.Name = "Button5";
			this.Button5.Size = new System.Drawing.Size(40, 40);
			this.Button5.TabIndex = 5;
			this.Button5.UseVisualStyleBackColor = false;
			this.Button1.BackColor = System.Drawing.Color.Transparent;
			this.Button1.BackgroundImage = ((System.Drawing.Image)resources.GetObject("Button1.BackgroundImage"));
			this.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button1.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button1.FlatAppearance.BorderSize = 0;
			this.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button1.ForeColor = System.Drawing.SystemColors.Control;
			this.Button1.Location = new System.Drawing.Point(12, -7);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(60, 60);
			this.Button1.TabIndex = 0;
			this.Button1.UseVisualStyleBackColor = false;
			this.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
			this.ProgressBar1.Location = new System.Drawing.Point(124, 44);
			this.ProgressBar1.Name = "ProgressBar1";
			this.ProgressBar1.Size = new System.Drawing.Size(510, 18);
			this.ProgressBar1.TabIndex = 6;
			this.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button6.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button6.FlatAppearance.BorderSize = 0;
			this.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button6.ForeColor = System.Drawing.Color.Black;
			this.Button6.Location = new System.Drawing.Point(0, 68);
			this.Button6.Name = "Button6";
			this.Button6.Size = new System.Drawing.Size(23, 23);
			this.Button6.TabIndex = 7;
			this.Button6.Text = "+";
			this.Button6.UseVisualStyleBackColor = true;
			this.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button7.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button7.FlatAppearance.BorderSize = 0;
			this.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button7.ForeColor = System.Drawing.Color.Black;
			this.Button7.Location = new System.Drawing.Point(29, 68);
			this.Button7.Name = "Button7";
			this.Button7.Size = new System.Drawing.Size(23, 23);
			this.Button7.TabIndex = 8;
			this.Button7.Text = "-";
			this.Button7.UseVisualStyleBackColor = true;
			this.Button8.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
			this.Button8.BackColor = System.Drawing.Color.Transparent;
			this.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center;
			this.Button8.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button8.FlatAppearance.BorderSize = 0;
			this.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button8.Location = new System.Drawing.Point(640, 66);
			this.Button8.Name = "Button8";
			this.Button8.Size = new System.Drawing.Size(86, 24);
			this.Button8.TabIndex = 9;
			this.Button8.Text = "Bookmarks";
			this.Button8.UseVisualStyleBackColor = false;
			this.Button9.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.Button9.BackColor = System.Drawing.Color.Transparent;
			this.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.Button9.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control;
			this.Button9.FlatAppearance.BorderSize = 0;
			this.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent;
			this.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent;
			this.Button9.Location = new System.Drawing.Point(732, 66);
			this.Button9.Name = "Button9";
			this.Button9.Size = new System.Drawing.Size(49, 23);
			this.Button9.TabIndex = 10;
			this.Button9.Text = "Home";
			this.Button9.UseVisualStyleBackColor = false;
			this.Button10.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
			this.Button10.Location = new System.Drawing.Point(551, 66);
			this.Button10.Name = "Button10";
			this.Button10.Size = new System.Drawing.Size(83, 23);
			this.Button10.TabIndex = 11;
			this.Button10.Text = "Settings";
			this.Button10.UseVisualStyleBackColor = true;
			this.TextBox1.Location = new System.Drawing.Point(124, 68);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.ReadOnly = true;
			this.TextBox1.Size = new System.Drawing.Size(98, 20);
			this.TextBox1.TabIndex = 12;
			this.Button11.Anchor = System.Windows.Forms.AnchorStyles.Right;
			this.Button11.Font = new System.Drawing.Font("Microsoft Sans Serif", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button11.Location = new System.Drawing.Point(640, 44);
			this.Button11.Name = "Button11";
			this.Button11.Size = new System.Drawing.Size(61, 18);
			this.Button11.TabIndex = 8;
			this.Button11.Text = "HTML";
			this.Button11.UseVisualStyleBackColor = true;
			this.ComboBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
			this.ComboBox2.FormattingEnabled = true;
			this.ComboBox2.Location = new System.Drawing.Point(228, 68);
			this.ComboBox2.Name = "ComboBox2";
			this.ComboBox2.Size = new System.Drawing.Size(222, 21);
			this.ComboBox2.TabIndex = 13;
			this.Panel1.BackColor = System.Drawing.Color.Gray;
			this.Panel1.Controls.Add(this.Label1);
			this.Panel1.Controls.Add(this.Button8);
			this.Panel1.Controls.Add(this.Button11);
			this.Panel1.Controls.Add(this.Button10);
			this.Panel1.Controls.Add(this.Button1);
			this.Panel1.Controls.Add(this.Button15);
			this.Panel1.Controls.Add(this.Button14);
			this.Panel1.Controls.Add(this.Button13);
			this.Panel1.Controls.Add(this.Button12);
			this.Panel1.Controls.Add(this.ComboBox2);
			this.Panel1.Controls.Add(this.TextBox1);
			this.Panel1.Controls.Add(this.Button9);
			this.Panel1.Controls.Add(this.Button7);
			this.Panel1.Controls.Add(this.Button6);
			this.Panel1.Controls.Add(this.ProgressBar1);
			this.Panel1.Controls.Add(this.Button5);
			this.Panel1.Controls.Add(this.Button2);
			this.Panel1.Controls.Add(this.Button3);
			this.Panel1.Controls.Add(this.Button4);
			this.Panel1.Controls.Add(this.ComboBox1);
			this.Panel1.Dock = System.Windows.Forms.DockStyle.Top;
			this.Panel1.Location = new System.Drawing.Point(0, 0);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(784, 96);
			this.Panel1.TabIndex = 7;
			this.Button15.Anchor = System.Windows.Forms.AnchorStyles.Right;
			this.Button15.BackColor = System.Drawing.Color.Transparent;
			this.Button15.Font = new System.Drawing.Font("Microsoft Sans Serif", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button15.Location = new System.Drawing.Point(703, 44);
			this.Button15.Name = "Button15";
			this.Button15.Size = new System.Drawing.Size(78, 18);
			this.Button15.TabIndex = 17;
			this.Button15.Text = "Print Page";
			this.Button15.UseVisualStyleBackColor = false;
			this.Button14.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
			this.Button14.Font = new System.Drawing.Font("Microsoft Sans Serif", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button14.Location = new System.Drawing.Point(456, 66);
			this.Button14.Name = "Button14";
			this.Button14.Size = new System.Drawing.Size(89, 24);
			this.Button14.TabIndex = 16;
			this.Button14.Text = "Bing It!";
			this.Button14.UseVisualStyleBackColor = true;
			this.Button13.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
			this.Button13.Font = new System.Drawing.Font("Microsoft Sans Serif", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button13.Location = new System.Drawing.Point(456, 66);
			this.Button13.Name = "Button13";
			this.Button13.Size = new System.Drawing.Size(89, 24);
			this.Button13.TabIndex = 15;
			this.Button13.Text = "Youtube It!";
			this.Button13.UseVisualStyleBackColor = true;
			this.Button12.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
			this.Button12.Font = new System.Drawing.Font("Microsoft Sans Serif", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button12.Location = new System.Drawing.Point(456, 66);
			this.Button12.Name = "Button12";
			this.Button12.Size = new System.Drawing.Size(89, 24);
			this.Button12.TabIndex = 14;
			this.Button12.Text = "Google It!";
			this.Button12.UseVisualStyleBackColor = true;
			this.PrintDialog1.UseEXDialog = true;
			this.Label1.AutoSize = true;
			this.Label1.BackColor = System.Drawing.Color.Transparent;
			this.Label1.Location = new System.Drawing.Point(58, 73);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(0, 13);
			this.Label1.TabIndex = 18;
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(784, 514);
			this.Controls.Add(this.TabControl1);
			this.Controls.Add(this.Panel1);
			this.Icon = ((System.Drawing.Icon)resources.GetObject("$this.Icon"));
			this.Name = "Form1";
			this.Text = "Dorlavio Browser 4.0";
			this.TransparencyKey = System.Drawing.Color.LightPink;
			this.ContextMenuStrip1.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.Panel1.PerformLayout();
			this.ResumeLayout(false);
		}
		internal virtual System.Windows.Forms.TabControl TabControl1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _TabControl1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				DrawItemEventHandler DrawItemEventHandler = new DrawItemEventHandler(this.TabControl1_DrawItem);
				if (_TabControl1 != null) {
					_TabControl1.DrawItem -= DrawItemEventHandler;
				}

				_TabControl1 = value;
				if (_TabControl1 != null) {
					_TabControl1.DrawItem += DrawItemEventHandler;
				}
			}
		}
		private System.Windows.Forms.TabControl _TabControl1;
		
		internal virtual System.Windows.Forms.Timer Timer1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Timer1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Timer1_Tick);
				if (_Timer1 != null) {
					_Timer1.Tick -= EventHandler;
				}
				_Timer1 = value;
				if (_Timer1 != null) {
					_Timer1.Tick += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Timer _Timer1;
		
		internal virtual System.ComponentModel.BackgroundWorker BackgroundWorker1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _BackgroundWorker1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_BackgroundWorker1 = value;
			}
		}
		private System.ComponentModel.BackgroundWorker _BackgroundWorker1;
		
		internal virtual System.Windows.Forms.ComboBox ComboBox1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _ComboBox1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				KeyEventHandler KeyEventHandler = new KeyEventHandler(this.ComboBox1_KeyDown);
				EventHandler EventHandler = new EventHandler(this.ComboBox1_SelectedIndexChanged);
				if (_ComboBox1 != null) {
					_ComboBox1.KeyDown -= KeyEventHandler;
					_ComboBox1.SelectedIndexChanged -= EventHandler;
				}
				_ComboBox1 = value;
				if (_ComboBox1 != null) {
					_ComboBox1.KeyDown += KeyEventHandler;
					_ComboBox1.SelectedIndexChanged += EventHandler;
				}
			}
		}
		private System.Windows.Forms.ComboBox _ComboBox1;
		
		internal virtual System.Windows.Forms.Button Button4 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button4;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button4_Click);
				if (_Button4 != null) {
					_Button4.Click -= EventHandler;
				}
				_Button4 = value;
				if (_Button4 != null) {
					_Button4.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button4;
		
		internal virtual System.Windows.Forms.Button Button3 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button3;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button3_Click);
				if (_Button3 != null) {
					_Button3.Click -= EventHandler;
				}
				_Button3 = value;
				if (_Button3 != null) {
					_Button3.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button3;
		
		internal virtual System.Windows.Forms.Button Button2 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button2;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button2_Click);
				if (_Button2 != null) {
					_Button2.Click -= EventHandler;
				}
				_Button2 = value;
				if (_Button2 != null) {
					_Button2.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button2;
		
		internal virtual System.Windows.Forms.Button Button5 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button5;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button5_Click);
				if (_Button5 != null) {
					_Button5.Click -= EventHandler;
				}
				_Button5 = value;
				if (_Button5 != null) {
					_Button5.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button5;
		
		internal virtual System.Windows.Forms.Button Button1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button1_Click);
				if (_Button1 != null) {
					_Button1.Click -= EventHandler;
				}
				_Button1 = value;
				if (_Button1 != null) {
					_Button1.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button1;
		
		internal virtual System.Windows.Forms.ProgressBar ProgressBar1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _ProgressBar1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ProgressBar1 = value;
			}
		}
		private System.Windows.Forms.ProgressBar _ProgressBar1;
		
		internal virtual System.Windows.Forms.Button Button6 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button6;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button6_Click);
				if (_Button6 != null) {
					_Button6.Click -= EventHandler;
				}
				_Button6 = value;
				if (_Button6 != null) {
					_Button6.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button6;
		
		internal virtual System.Windows.Forms.Button Button7 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button7;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button7_Click);
				if (_Button7 != null) {
					_Button7.Click -= EventHandler;
				}
				_Button7 = value;
				if (_Button7 != null) {
					_Button7.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button7;
		
		internal virtual System.Windows.Forms.Button Button8 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button8;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button8_Click);
				if (_Button8 != null) {
					_Button8.Click -= EventHandler;
				}
				_Button8 = value;
				if (_Button8 != null) {
					_Button8.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button8;
		
		internal virtual System.Windows.Forms.Button Button9 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button9;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button9_Click);
				if (_Button9 != null) {
					_Button9.Click -= EventHandler;
				}
				_Button9 = value;
				if (_Button9 != null) {
					_Button9.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button9;
		
		internal virtual System.Windows.Forms.Button Button10 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button10;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button10_Click);
				if (_Button10 != null) {
					_Button10.Click -= EventHandler;
				}
				_Button10 = value;
				if (_Button10 != null) {
					_Button10.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button10;
		
		internal virtual System.Windows.Forms.TextBox TextBox1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _TextBox1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_TextBox1 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox1;
		
		internal virtual System.Windows.Forms.Button Button11 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button11;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button11_Click);
				if (_Button11 != null) {
					_Button11.Click -= EventHandler;
				}
				_Button11 = value;
				if (_Button11 != null) {
					_Button11.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button11;
		
		internal virtual System.Windows.Forms.ComboBox ComboBox2 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _ComboBox2;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ComboBox2 = value;
			}
		}
		private System.Windows.Forms.ComboBox _ComboBox2;
		
		internal virtual System.Windows.Forms.Panel Panel1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Panel1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_Panel1 = value;
			}
		}
		private System.Windows.Forms.Panel _Panel1;
		
		internal virtual System.Windows.Forms.Button Button12 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button12;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button12_Click);
				if (_Button12 != null) {
					_Button12.Click -= EventHandler;
				}
				_Button12 = value;
				if (_Button12 != null) {
					_Button12.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button12;
		
		internal virtual System.Windows.Forms.Button Button14 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button14;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button14_Click);
				if (_Button14 != null) {
					_Button14.Click -= EventHandler;
				}
				_Button14 = value;
				if (_Button14 != null) {
					_Button14.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button14;
		
		internal virtual System.Windows.Forms.Button Button13 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button13;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button13_Click);
				if (_Button13 != null) {
					_Button13.Click -= EventHandler;
				}
				_Button13 = value;
				if (_Button13 != null) {
					_Button13.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button13;
		
		internal virtual System.Windows.Forms.ContextMenuStrip ContextMenuStrip1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _ContextMenuStrip1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_ContextMenuStrip1 = value;
			}
		}
		private System.Windows.Forms.ContextMenuStrip _ContextMenuStrip1;
		
		internal virtual System.Windows.Forms.ToolStripMenuItem AddTabToolStripMenuItem {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _AddTabToolStripMenuItem;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button6_Click);
				if (_AddTabToolStripMenuItem != null) {
					_AddTabToolStripMenuItem.Click -= EventHandler;
				}
				_AddTabToolStripMenuItem = value;
				if (_AddTabToolStripMenuItem != null) {
					_AddTabToolStripMenuItem.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.ToolStripMenuItem _AddTabToolStripMenuItem;
		
		internal virtual System.Windows.Forms.ToolStripMenuItem DeleteTabToolStripMenuItem {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _DeleteTabToolStripMenuItem;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button7_Click);
				if (_DeleteTabToolStripMenuItem != null) {
					_DeleteTabToolStripMenuItem.Click -= EventHandler;
				}
				_DeleteTabToolStripMenuItem = value;
				if (_DeleteTabToolStripMenuItem != null) {
					_DeleteTabToolStripMenuItem.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.ToolStripMenuItem _DeleteTabToolStripMenuItem;
		
		internal virtual System.Windows.Forms.Button Button15 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Button15;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler EventHandler = new EventHandler(this.Button15_Click);
				if (_Button15 != null) {
					_Button15.Click -= EventHandler;
				}
				_Button15 = value;
				if (_Button15 != null) {
					_Button15.Click += EventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button15;
		
		internal virtual System.Windows.Forms.PrintDialog PrintDialog1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _PrintDialog1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_PrintDialog1 = value;
			}
		}
		private System.Windows.Forms.PrintDialog _PrintDialog1;
		
		internal virtual System.Windows.Forms.Label Label1 {
			[MethodImpl(MethodImplOptions.Synchronized)]
			get {
				return _Label1;
			}
			
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_Label1 = value;
			}
		}
		private System.Windows.Forms.Label _Label1;
	}
}
