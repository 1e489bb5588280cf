/*
 * Tests the Settings window by changing its controls and checking Form1 and the other windows at
 * once. It then checks again after Restart, which rereads the saved settings and disposes every
 * window so the default instances are built anew. A change passes the second check only if the
 * window saved it, since Reload drops unsaved edits. Controls and menu items are looked up by
 * name.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using ValvaBex._0.My;
using Xunit;

namespace ValvaBex._0.Tests
{
	/// <summary>The settings window's jobs, on the running browser and across a restart of the program.</summary>
	public class SettingsTests
	{
		private static Settings Open()
		{
			MyProject.Forms.Form1.Show();
			MyProject.Forms.Settings.Show();
			return MyProject.Forms.Settings;
		}

		/// <summary>Ends the program's windows and starts them again from what was saved.</summary>
		private static Form1 Restart()
		{
			// Reload comes first, so only what was saved counts. Disposing every form makes each
			// MyProject.Forms property build a fresh window that reads the settings again.
			MySettings.Default.Reload();
			foreach (Form form in Ui.Windows())
				form.Dispose();
			MyProject.Forms.Form1.Show();
			return MyProject.Forms.Form1;
		}

		[Theory]
		[InlineData("DafaultToolStripMenuItem", "Gray")]
		[InlineData("BlueToolStripMenuItem", "DarkBlue")]
		[InlineData("MaroonToolStripMenuItem", "Maroon")]
		[InlineData("LimeGreenToolStripMenuItem", "LimeGreen")]
		[InlineData("HunterGreenToolStripMenuItem", "DarkGreen")]
		public void AThemeColoursEveryWindowAndIsKeptForTheNextStart(string theme, string name)
		{
			Ui.Run(() => {
				Color colour = Color.FromName(name);
				// Starting from Black makes even the default theme, Gray, a real change.
				MySettings.Default.brwsrbg = Color.Black;
				Settings settings = Open();
				((ToolStripMenuItem)settings.ThemesToolStripMenuItem.DropDownItems[theme]).PerformClick();
				Form1 form = MyProject.Forms.Form1;
				Assert.All(new Control[] { form.Panel1, form.Button1, form.Button4, form.Button7, settings, settings.MenuStrip1, MyProject.Forms.HTML, MyProject.Forms.History, MyProject.Forms.Bookmarks }, control => Assert.Equal(colour, control.BackColor));
				settings.Close();
				form = Restart();
				MyProject.Forms.HTML.Show();
				MyProject.Forms.History.Show();
				MyProject.Forms.Bookmarks.Show();
				// After the restart the colour comes back from storage: Form1 from brwsrbg,
				// Settings from stng, and each other window from its own key when shown.
				Assert.All(new Control[] { form.Panel1, form.Button5, Open(), MyProject.Forms.Settings.MenuStrip1, MyProject.Forms.HTML, MyProject.Forms.History, MyProject.Forms.Bookmarks }, control => Assert.Equal(colour, control.BackColor));
			});
		}

		[Theory]
		[InlineData("CheckBox1", "TextBox1")]
		[InlineData("CheckBox2", "Button11")]
		public void TheClockAndHtmlGadgetsShowAndHideAndAreKept(string box, string gadget)
		{
			Ui.Run(() => {
				Settings settings = Open();
				var check = (CheckBox)settings.Controls[box];
				Assert.True(check.Checked);
				// Unchecking hides the gadget on the open browser straight away. The restart and
				// the reopened, unchecked box show the change was saved.
				check.Checked = false;
				Assert.False(MyProject.Forms.Form1.Panel1.Controls[gadget].Visible);
				settings.Close();
				Assert.False(Restart().Panel1.Controls[gadget].Visible);
				check = (CheckBox)Open().Controls[box];
				Assert.False(check.Checked);
				check.Checked = true;
				Assert.True(MyProject.Forms.Form1.Panel1.Controls[gadget].Visible);
			});
		}

		[Fact]
		public void TheSearchGadgetAndTheChosenEngineShowAndAreKept()
		{
			Ui.Run(() => {
				Settings settings = Open();
				Form1 form = MyProject.Forms.Form1;
				settings.CheckBox3.Checked = false;
				Assert.False(form.Button12.Visible || form.Button13.Visible || form.Button14.Visible || form.ComboBox2.Visible || settings.RadioButton2.Visible);
				// Reload would drop an unsaved edit, so "False" here shows the box saved its
				// change at once.
				MySettings.Default.Reload();
				Assert.Equal("False", MySettings.Default.ckbx3);
				settings.CheckBox3.Checked = true;
				Assert.True(form.Button12.Visible && form.Button13.Visible && form.Button14.Visible && form.ComboBox2.Visible && settings.RadioButton2.Visible);
				settings.RadioButton2.Checked = true;
				// Choosing RadioButton2 leaves only Button13 shown, and neither a restart nor
				// reopening Settings changes that.
				Assert.Equal(new[] { false, true, false }, new[] { form.Button12.Visible, form.Button13.Visible, form.Button14.Visible });
				form = Restart();
				Assert.Equal(new[] { false, true, false }, new[] { form.Button12.Visible, form.Button13.Visible, form.Button14.Visible });
				Assert.True(Open().RadioButton2.Checked);
				Assert.Equal(new[] { false, true, false }, new[] { form.Button12.Visible, form.Button13.Visible, form.Button14.Visible });
			});
		}

		[Fact]
		public void ClosingWithTheSettingsUntouchedGivesTheDefaultBrowserNextTime()
		{
			Ui.Run(() => {
				string folder = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData);
				// Deleting this program's user.config files leaves only the defaults for Reload to
				// read; they are found under the local application data folder by the domain name
				// followed by an underscore. Closing Form1 then saves those defaults, and the
				// restart must show the clock, HTML and first search buttons on Gray.
				foreach (FileInfo file in Directory.CreateDirectory(folder).GetFiles("user.config", SearchOption.AllDirectories).Where(file => file.FullName.Contains(AppDomain.CurrentDomain.FriendlyName + "_")))
					file.Delete();
				MySettings.Default.Reload();
				MyProject.Forms.Form1.Show();
				MyProject.Forms.Form1.Close();
				Form1 form = Restart();
				Assert.True(form.TextBox1.Visible && form.Button11.Visible && form.Button12.Visible);
				Assert.Equal(Color.Gray, form.Panel1.BackColor);
			});
		}

		[Fact]
		public void TheNewHomepageIsWhereTheBrowserStartsNextTime()
		{
			Ui.Run(() => {
				Settings settings = Open();
				settings.TextBox1.Text = Ui.Site + "mine";
				// Button2 stores the text as home, and the restarted browser must reach that
				// address.
				Assert.Equal("Homepage Changed.", Ui.Answer(DialogResult.OK, settings.Button2.PerformClick));
				settings.Close();
				Form1 form = Restart();
				Ui.WaitFor(() => form.ComboBox1.Text == Ui.Site + "mine");
			});
		}

		[Fact]
		public void RestartClosesTheOtherWindowsAndShowsTheBrowserAgain()
		{
			Ui.Run(() => {
				Settings settings = Open();
				Form[] others = { MyProject.Forms.History, MyProject.Forms.Bookmarks, MyProject.Forms.HTML, MyProject.Forms.Problems };
				foreach (Form other in others)
					other.Show();
				MyProject.Forms.Form1.Size = new Size(300, 200);
				// Button3 disposes Settings and the other open windows and shows Form1 again at
				// 800 by 552, whatever size it had.
				settings.Button3.PerformClick();
				Assert.True(settings.IsDisposed && others.All(other => other.IsDisposed));
				Assert.True(MyProject.Forms.Form1.Visible);
				Assert.Equal(new Size(800, 552), MyProject.Forms.Form1.Size);
			});
		}

		[Fact]
		public void TheProblemsLinkShowsTheReportFormAndClosesSettings()
		{
			Ui.Run(() => {
				Settings settings = Open();
				// The report form is shown and Settings is disposed, not just hidden.
				Ui.Raise(settings.LinkLabel1, "OnLinkClicked", new LinkLabelLinkClickedEventArgs(settings.LinkLabel1.Links[0]));
				Assert.True(MyProject.Forms.Problems.Visible);
				Assert.True(settings.IsDisposed);
			});
		}

		[Fact]
		public void CloseClosesTheWindowAndSavesTheSettings()
		{
			Ui.Run(() => {
				Settings settings = Open();
				settings.TextBox1.Text = Ui.Site + "mine";
				Ui.Answer(DialogResult.OK, settings.Button2.PerformClick);
				// Button1 disposes the window and saves, so the home set through Button2 survives
				// Reload.
				settings.Button1.PerformClick();
				Assert.True(settings.IsDisposed);
				MySettings.Default.Reload();
				Assert.Equal(Ui.Site + "mine", MySettings.Default.home);
			});
		}

		[Fact]
		public void OpeningTheWindowRestoresTheStoredState()
		{
			Ui.Run(() => {
				// These values are set without Save, so the window reads the shared in-memory
				// instance when it opens: rdobn3 checks RadioButton3, ckbx1 unchecks CheckBox1,
				// and stng colours the window and its menu items.
				MySettings.Default.ckbx1 = "False";
				MySettings.Default.rdobn1 = "False";
				MySettings.Default.rdobn3 = "True";
				MySettings.Default.home = "http://example.org/";
				MySettings.Default.stng = Color.Maroon;
				Settings settings = Open();
				Assert.False(settings.CheckBox1.Checked);
				Assert.True(settings.CheckBox2.Checked && settings.CheckBox3.Checked && settings.RadioButton3.Checked);
				Assert.False(settings.RadioButton1.Checked);
				Assert.Equal("http://example.org/", settings.TextBox1.Text);
				Assert.Equal(Color.Maroon, settings.BackColor);
				Assert.Equal(Color.Maroon, settings.HunterGreenToolStripMenuItem.BackColor);
			});
		}
	}
}
