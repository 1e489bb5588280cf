/*
 * Each tab page holds one WebBrowser at Controls[0], and nearly every handler acts on the browser
 * of the selected tab. Tabs are created in Form1_Load and Button6_Click, which attach Loading,
 * Done and NewWindow to each new browser; Button7_Click removes tabs. The integer tabCount is kept
 * equal to the number of pages so that a newly added page can be selected by index. Navigation
 * actions append the address text to the History form's list. Settings from MySettings control the
 * home page, toolbar visibility and colours, and are saved on closing.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ValvaBex._0.My;
using ValvaBex._0.My.Resources;

namespace ValvaBex._0
{
	public partial class Form1 : System.Windows.Forms.Form {
		private System.IO.StreamReader R;
		private System.IO.StreamWriter W;
		/// <summary>
		/// Kept equal to TabControl1.TabPages.Count: Form1_Load and Button6_Click add one page and
		/// increment it, and Button7_Click removes one page and decrements it.
		/// </summary>
		private int tabCount;
		private int m_Xwid;
		/// <summary>
		/// Insets the tab title from the left and top of the tab rectangle; DrawItem also shrinks
		/// the width by 12 and the height by 6.
		/// </summary>
		private const int TAB_MARGIN = 3;
		
		/// <summary>
		/// The href must be read before Button6_Click runs, because that call adds and selects a
		/// new tab and changes which browser SelectedTab refers to.
		/// </summary>
		private void NewWindow(object sender, System.ComponentModel.CancelEventArgs e)
		{
			System.Windows.Forms.HtmlElement element = ((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Document.ActiveElement;
			string URL = element.GetAttribute("href");
			Button6_Click(sender, e);
			System.Windows.Forms.WebBrowser browser = (System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0];
			browser.Navigate(URL);
			// Cancelling stops the WebBrowser from opening its own separate window, so the link
			// opens only in the new tab.
			e.Cancel = true;
		}

		/// <summary>
		/// The sender's parent is the tab page, so every tab takes its document's title; the window
		/// caption and address box change only when the selected tab finished loading, so a
		/// background tab cannot overwrite them.
		/// </summary>
		public void Done(object sender, System.Windows.Forms.WebBrowserDocumentCompletedEventArgs e)
		{
			((System.Windows.Forms.Control)sender).Parent.Text = ((System.Windows.Forms.WebBrowser)sender).DocumentTitle;
			if (sender == TabControl1.SelectedTab.Controls[0]) {
				this.Text = "Dorlavio Browser 4.0 - " + ((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).DocumentTitle;
				ComboBox1.Text = ((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Url.ToString();
			}
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).ScriptErrorsSuppressed = true;
		}

		/// <summary>
		/// No check on sender, so the bar shows progress from whichever browser reported last.
		/// </summary>
		public void Loading(object sender, System.Windows.Forms.WebBrowserProgressChangedEventArgs e)
		{
			ProgressBar1.Maximum = checked((int)e.MaximumProgress);
			// The value is clamped to the range 0..Maximum, e.g. current 150 with maximum 100
			// gives 100, and -1 gives 0; the checked casts throw OverflowException if a long
			// exceeds the int range.
			ProgressBar1.Value = checked((int)Math.Max(0L, Math.Min(e.CurrentProgress, e.MaximumProgress)));
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).ScriptErrorsSuppressed = true;
		}

		/// <summary>
		/// Timer1 is enabled in the designer with no interval set, so it uses the Timer default of
		/// 100 ms and keeps the clock text current.
		/// </summary>
		private void Timer1_Tick(object sender, System.EventArgs e)
		{
			TextBox1.Text = Conversions.ToString(DateAndTime.TimeOfDay);
		}

		/// <summary>
		/// These buttons show the project's default instances of the other forms, without modal
		/// waiting.
		/// </summary>
		private void Button11_Click(object sender, System.EventArgs e)
		{
			MyProject.Forms.HTML.Show();
		}

		private void Button10_Click(object sender, System.EventArgs e)
		{
			MyProject.Forms.Settings.Show();
		}

		private void Button8_Click(object sender, System.EventArgs e)
		{
			MyProject.Forms.Bookmarks.Show();
		}

		/// <summary>
		/// Settings are saved even when the user answers No and the close is cancelled, because
		/// Save runs after the check either way.
		/// </summary>
		private void Form1_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			if (TabControl1.TabPages.Count >= 2) {
				MsgBoxResult Result = Interaction.MsgBox("Are you sure, there's more than one tab open.", (MsgBoxStyle.YesNo | MsgBoxStyle.Question), "Are You Sure?");
				if (Result == MsgBoxResult.No) {
					e.Cancel = true;
				}
			}
			MySettings.Default.Save();
		}

		/// <summary>
		/// Creating the first tab here lets the other handlers assume SelectedTab exists with a
		/// browser at Controls[0]; being the only page, it is selected automatically.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			//******************Load While Opening*************
			System.Windows.Forms.WebBrowser wbBrowser = new System.Windows.Forms.WebBrowser();
			TabControl1.TabPages.Add("Blank");
			wbBrowser.Name = "Dorlavio Browser 4.0";
			wbBrowser.Dock = System.Windows.Forms.DockStyle.Fill;
			TabControl1.SelectedTab.Controls.Add(wbBrowser);
			wbBrowser.ProgressChanged += new System.Windows.Forms.WebBrowserProgressChangedEventHandler(Loading);
			wbBrowser.DocumentCompleted += new System.Windows.Forms.WebBrowserDocumentCompletedEventHandler(Done);
			wbBrowser.NewWindow += new System.ComponentModel.CancelEventHandler(NewWindow);
			tabCount = checked(tabCount + 1);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(MySettings.Default.home);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).ContextMenuStrip = ContextMenuStrip1;
			TextBox1.Visible = Conversions.ToBoolean(MySettings.Default.ckbx1);
			Button11.Visible = Conversions.ToBoolean(MySettings.Default.ckbx2);
			ComboBox2.Visible = Conversions.ToBoolean(MySettings.Default.ckbx3);
			// Three settings groups are written to the same three buttons in turn, so only the
			// last group (visible1 to visible3) decides their final visibility.
			Button12.Visible = Conversions.ToBoolean(MySettings.Default.visbl1);
			Button13.Visible = Conversions.ToBoolean(MySettings.Default.visbl2);
			Button14.Visible = Conversions.ToBoolean(MySettings.Default.visbl3);
			Button12.Visible = Conversions.ToBoolean(MySettings.Default.rdobn1);
			Button13.Visible = Conversions.ToBoolean(MySettings.Default.rdobn2);
			Button14.Visible = Conversions.ToBoolean(MySettings.Default.rdobn3);
			Button12.Visible = Conversions.ToBoolean(MySettings.Default.visible1);
			Button13.Visible = Conversions.ToBoolean(MySettings.Default.visible2);
			Button14.Visible = Conversions.ToBoolean(MySettings.Default.visible3);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).ScriptErrorsSuppressed = true;
			// The toolbar colour setting is applied to the panel and Button1 to Button7 only.
			Panel1.BackColor = MySettings.Default.brwsrbg;
			Button1.BackColor = MySettings.Default.brwsrbg;
			Button2.BackColor = MySettings.Default.brwsrbg;
			Button3.BackColor = MySettings.Default.brwsrbg;
			Button4.BackColor = MySettings.Default.brwsrbg;
			Button5.BackColor = MySettings.Default.brwsrbg;
			Button6.BackColor = MySettings.Default.brwsrbg;
			Button7.BackColor = MySettings.Default.brwsrbg;
		}

		/// <summary>
		/// Also runs from the Add Tab menu item and from NewWindow. With two pages and tabCount 2,
		/// the new page gets index 2, SelectTab(2) picks it and tabCount becomes 3. The new browser
		/// navigates nowhere; the address text is set to about:blank and selected so typing
		/// replaces it.
		/// </summary>
		public void Button6_Click(object sender, System.EventArgs e)
		{
			//********************New Tab*******************
			System.Windows.Forms.WebBrowser wbBrowser = new System.Windows.Forms.WebBrowser();
			TabControl1.TabPages.Add("Blank");
			ComboBox1.Text = "about:blank";
			TabControl1.SelectTab(tabCount);
			wbBrowser.Name = "Dorlavio Browser";
			wbBrowser.Dock = System.Windows.Forms.DockStyle.Fill;
			TabControl1.SelectedTab.Controls.Add(wbBrowser);
			wbBrowser.ProgressChanged += new System.Windows.Forms.WebBrowserProgressChangedEventHandler(Loading);
			wbBrowser.DocumentCompleted += new System.Windows.Forms.WebBrowserDocumentCompletedEventHandler(Done);
			wbBrowser.NewWindow += new System.ComponentModel.CancelEventHandler(NewWindow);
			tabCount = checked(tabCount + 1);
			ComboBox1.SelectAll();
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).ScriptErrorsSuppressed = true;
		}

		/// <summary>
		/// Also runs from the Delete Tab menu item. The last page is never closed, which keeps
		/// Controls[0] valid for the other handlers.
		/// </summary>
		private void Button7_Click(object sender, System.EventArgs e)
		{
			Microsoft.VisualBasic.Devices.Audio snd = new Microsoft.VisualBasic.Devices.Audio();
			//**************Close Tab*************
			if (TabControl1.TabPages.Count != 1) {
				System.Windows.Forms.TabPage closed = TabControl1.SelectedTab;
				TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex);
				// Disposing the removed page also disposes the browser it contains.
				closed.Dispose();
				snd.Stop();
				// Selection moves to the last remaining page, not to the neighbour of the closed
				// one.
				TabControl1.SelectTab(checked(TabControl1.TabPages.Count - 1));
				tabCount = checked(tabCount - 1);
			}
		}

		/// <summary>
		/// Navigation is asynchronous and the address box is only updated later by Done, so the
		/// entry recorded is the address shown before the move.
		/// </summary>
		private void Button1_Click(object sender, System.EventArgs e)
		{
			//**************Back****************
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).GoBack();
			MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
		}

		private void Button2_Click(object sender, System.EventArgs e)
		{
			//**************Forward***************
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).GoForward();
			MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
		}

		private void Button3_Click(object sender, System.EventArgs e)
		{
			//*************Stop*************
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Stop();
		}

		private void Button5_Click(object sender, System.EventArgs e)
		{
			//*************Refresh*************
			MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Refresh();
		}

		private void Button9_Click(object sender, System.EventArgs e)
		{
			//***********Home**********
			MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(MySettings.Default.home);
		}

		private void Button4_Click(object sender, System.EventArgs e)
		{
			//***********Go***********
			MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(ComboBox1.Text);
		}

		/// <summary>
		/// Enter navigates to the typed text, Escape stops loading and F5 refreshes, matching the
		/// Go, Stop and Refresh buttons.
		/// </summary>
		private void ComboBox1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			//***********Use Keyboard************
			if (e.KeyCode == Keys.Return) {
				MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
				((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(ComboBox1.Text);
			}
			if (e.KeyCode == Keys.Escape) {
				((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Stop();
			}
			if (e.KeyCode == Keys.F5) {
				MyProject.Forms.History.ListBox1.Items.Add(ComboBox1.Text);
				((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Refresh();
			}
		}

		/// <summary>
		/// Picking an item from the drop-down navigates straight away and, unlike Go, adds no
		/// history entry.
		/// </summary>
		private void ComboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			//************Combobox1 Selected*************
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(ComboBox1.Text);
		}

		/// <summary>
		/// The query is added to ComboBox2 without a duplicate check, and EscapeDataString encodes
		/// it, e.g. "cats &amp; dogs" becomes "cats%20%26%20dogs"; the same URL is logged and
		/// navigated.
		/// </summary>
		public void Button12_Click(object sender, System.EventArgs e)
		{
			//************Google It!***********
			ComboBox2.Items.Add(ComboBox2.Text);
			MyProject.Forms.History.ListBox1.Items.Add("http://www.google.com/#sclient=psy&hl=en&site=&source=hp&q=" + Uri.EscapeDataString(ComboBox2.Text));
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate("http://www.google.com/#sclient=psy&hl=en&site=&source=hp&q=" + Uri.EscapeDataString(ComboBox2.Text));
		}

		private void Button14_Click(object sender, System.EventArgs e)
		{
			//************Bing It!********************
			ComboBox2.Items.Add(ComboBox2.Text);
			MyProject.Forms.History.ListBox1.Items.Add("http://www.bing.com/search?q=" + Uri.EscapeDataString(ComboBox2.Text));
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(ComboBox2.Text));
		}

		private void Button13_Click(object sender, System.EventArgs e)
		{
			//**********Youtube It!**********
			ComboBox2.Items.Add(ComboBox2.Text);
			MyProject.Forms.History.ListBox1.Items.Add("http://www.youtube.com/results?search_query=" + Uri.EscapeDataString(ComboBox2.Text));
			((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate("http://www.youtube.com/results?search_query=" + Uri.EscapeDataString(ComboBox2.Text));
		}

		/// <summary>
		/// The dialog works only as a confirmation; Print is the browser's own print call and takes
		/// nothing from PrintDialog1.
		/// </summary>
		private void Button15_Click(object sender, System.EventArgs e)
		{
			//************Print Page**************
			if (PrintDialog1.ShowDialog() == DialogResult.OK) {
				((System.Windows.Forms.WebBrowser)TabControl1.SelectedTab.Controls[0]).Print();
			}
		}
		/// <summary>
		/// tabCount starts at 0 so that the first tab added in Form1_Load brings it to 1.
		/// </summary>
		public Form1() : base() {
			this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.Form1_FormClosing);
			this.Load += new System.EventHandler(this.Form1_Load);
			tabCount = 0;
			m_Xwid = 8;
			InitializeComponent();
		}

		/// <summary>
		/// Called for each tab because the designer sets DrawMode to OwnerDrawFixed; the selected
		/// tab is drawn 2 pixels larger on every side.
		/// </summary>
		private void TabControl1_DrawItem(object sender, System.Windows.Forms.DrawItemEventArgs e)
		{
			//***************Tab Style************
			System.Drawing.SolidBrush text_brush;
			System.Drawing.Rectangle tab_rect = TabControl1.GetTabRect(e.Index);
			text_brush = new System.Drawing.SolidBrush(System.Drawing.Color.Black);

			if ((e.State & System.Windows.Forms.DrawItemState.Selected) != 0) {
				text_brush.Color = System.Drawing.Color.Black;
				tab_rect.Inflate(2, 2);
			}

			// For side tabs the drawing is rotated around the tab centre and width and height
			// swap, e.g. a 20x80 tab at (0,0) has centre (10,40) and becomes (-40,-10,80,20) in
			// rotated coordinates.
			if ((TabControl1.Alignment == System.Windows.Forms.TabAlignment.Left | TabControl1.Alignment == System.Windows.Forms.TabAlignment.Right)) {
				float angle = 90F;
				if (TabControl1.Alignment == System.Windows.Forms.TabAlignment.Left) {
					angle = 270F;
				}

				System.Drawing.PointF cp = new System.Drawing.PointF(tab_rect.Left + (tab_rect.Width / 2), tab_rect.Top + (tab_rect.Height / 2));
				e.Graphics.TranslateTransform(cp.X, cp.Y);
				e.Graphics.RotateTransform(angle);
				tab_rect = new System.Drawing.Rectangle(0 - tab_rect.Height / 2, 0 - tab_rect.Width / 2, tab_rect.Height, tab_rect.Width);
			}

			// For a tab rectangle of (0,0,100,20) the text area is (3,3,88,14).
			System.Drawing.RectangleF tabTextArea = new System.Drawing.RectangleF(tab_rect.Left + TAB_MARGIN, tab_rect.Y + TAB_MARGIN, tab_rect.Width - 12, tab_rect.Height - 6);

			System.Drawing.StringFormat sf = new System.Drawing.StringFormat();
			e.Graphics.DrawImage(ValvaBex._0.My.Resources.Resources.tab, tab_rect);
			System.Drawing.Font thefont = new System.Drawing.Font(this.Font, System.Drawing.FontStyle.Regular);
			sf.Alignment = System.Drawing.StringAlignment.Center;
			sf.LineAlignment = System.Drawing.StringAlignment.Center;

			e.Graphics.DrawString(TabControl1.TabPages[e.Index].Text, thefont, text_brush, tabTextArea, sf);

			// Resetting the transform keeps the rotation from carrying over to the next tab's
			// drawing; the brush, font and format are created and disposed on each call.
			e.Graphics.ResetTransform();
			text_brush.Dispose();
			thefont.Dispose();
			sf.Dispose();
		}
	}
}
