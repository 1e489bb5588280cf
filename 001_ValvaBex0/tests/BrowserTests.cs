/*
 * Checks Form1 by working its controls as a user would: clicking buttons, raising key and event
 * handlers by name, and reading back the selected tab's WebBrowser, the address box ComboBox1 and
 * the History window's ListBox1. Every test uses the shared default Form1. Open shows it, Page
 * finds the current tab's browser, Load brackets a navigation with a DocumentCompleted counter,
 * and History reads the logged addresses.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using ValvaBex._0.My;
using Xunit;

namespace ValvaBex._0.Tests
{
	/// <summary>The browser window's jobs, on pages served on 127.0.0.1.</summary>
	public class BrowserTests
	{
		/// <summary>
		/// Tests read ComboBox1 straight after opening, so this does not return until the address
		/// box holds text.
		/// </summary>
		private static Form1 Open()
		{
			Form1 form = MyProject.Forms.Form1;
			form.Show();
			Ui.WaitFor(() => form.ComboBox1.Text != "");
			return form;
		}

		private static WebBrowser Page(Form1 form)
		{
			// Each tab keeps its WebBrowser as its first control; the cast fails if a tab holds
			// anything else first.
			return (WebBrowser)form.TabControl1.SelectedTab.Controls[0];
		}

		/// <summary>Runs the action and waits until the current tab has finished the load it started.</summary>
		private static void Load(Form1 form, Action action)
		{
			int done = 0;
			// The browser is taken before the action runs, so if the action switches tabs the
			// count still follows the original tab. The handler is added before the action so a
			// load finishing during it is counted, and removed afterwards so it counts nothing
			// later.
			WebBrowser page = Page(form);
			WebBrowserDocumentCompletedEventHandler count = (sender, e) => done++;
			page.DocumentCompleted += count;
			action();
			Ui.WaitFor(() => done > 0);
			page.DocumentCompleted -= count;
		}

		private static string[] History()
		{
			return MyProject.Forms.History.ListBox1.Items.Cast<string>().ToArray();
		}

		[Fact]
		public void StartOpensOneTabOnTheSavedHomepageWithTheSavedGadgetsAndColour()
		{
			Ui.Run(() => {
				MySettings.Default.home = Ui.Site + "home";
				MySettings.Default.ckbx1 = "False";
				MySettings.Default.ckbx2 = "False";
				MySettings.Default.brwsrbg = Color.Maroon;
				// Saving and then reloading means Form1 starts from what the store now holds.
				// Example: ckbx1 and ckbx2 "False" hide the clock and Button11, while the search
				// box ComboBox2 stays.
				MySettings.Default.Save();
				MySettings.Default.Reload();
				Form1 form = Open();
				Assert.Single(form.TabControl1.TabPages);
				Assert.Equal(Ui.Site + "home", form.ComboBox1.Text);
				Assert.False(form.TextBox1.Visible);
				Assert.False(form.Button11.Visible);
				Assert.True(form.ComboBox2.Visible);
				Assert.Equal(Color.Maroon, form.Panel1.BackColor);
				Assert.Equal(Color.Maroon, form.Button7.BackColor);
			});
		}

		[Fact]
		public void GoAndEnterOpenTheTypedAddressAndLogIt()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.ComboBox1.Text = Ui.Site + "one";
				Load(form, form.Button4.PerformClick);
				Assert.Equal(Ui.Site + "one", Page(form).Url.ToString());
				Assert.Equal(100, form.ProgressBar1.Value);
				Assert.Equal("one", Page(form).Document.Title);
				form.ComboBox1.Text = Ui.Site + "two";
				// The Enter key goes through the address box's OnKeyDown. Both Go and Enter add
				// the address to History, in order, and picking an item from the list also
				// navigates.
				Load(form, () => Ui.Raise(form.ComboBox1, "OnKeyDown", new KeyEventArgs(Keys.Return)));
				Assert.Equal(Ui.Site + "two", form.ComboBox1.Text);
				Assert.Equal(new[] { Ui.Site + "one", Ui.Site + "two" }, History());
				form.ComboBox1.Items.Add(Ui.Site + "three");
				Load(form, () => form.ComboBox1.SelectedIndex = 0);
				Assert.Equal(Ui.Site + "three", Page(form).Url.ToString());
			});
		}

		[Fact]
		public void APageThatFinishesInABackgroundTabTitlesThatTabAndLeavesTheShownOne()
		{
			Ui.Run(() => {
				Form1 form = Open();
				WebBrowser first = Page(form);
				// The count here is on the first tab's browser, so the new tab opened by Button6
				// keeps the title Blank.
				Load(form, () => {
					first.Navigate(Ui.Site + "one");
					form.Button6.PerformClick();
				});
				Assert.Equal("Blank", form.TabControl1.TabPages[1].Text);
				WebBrowser second = Page(form);
				Load(form, () => {
					second.Navigate(Ui.Site + "two");
					form.TabControl1.SelectedIndex = 0;
				});
				// The second tab's page finishes while tab 0 is shown. Only that tab's caption
				// takes the page title, and the address box keeps tab 0's about:blank.
				Assert.Equal(second.DocumentTitle, form.TabControl1.TabPages[1].Text);
				Assert.Equal("about:blank", form.ComboBox1.Text);
			});
		}

		[Fact]
		public void BackAndForwardMoveThroughTheTabsPagesAndLogTheAddress()
		{
			Ui.Run(() => {
				Form1 form = Open();
				foreach (string address in new[] { "one", "two" }) {
					form.ComboBox1.Text = Ui.Site + address;
					Load(form, form.Button4.PerformClick);
				}
				Load(form, form.Button1.PerformClick);
				Assert.Equal(Ui.Site + "one", form.ComboBox1.Text);
				Load(form, form.Button2.PerformClick);
				Assert.Equal(Ui.Site + "two", form.ComboBox1.Text);
				// Back and Forward each log the address being left. After one and two, Back logs
				// two and Forward logs one, giving one, two, two, one.
				Assert.Equal(new[] { Ui.Site + "one", Ui.Site + "two", Ui.Site + "two", Ui.Site + "one" }, History());
			});
		}

		[Theory]
		[InlineData(Keys.None)]
		[InlineData(Keys.Escape)]
		public void StopAndEscapeDropThePendingLoad(Keys key)
		{
			Ui.Run(() => {
				Form1 form = Open();
				int done = 0;
				Page(form).DocumentCompleted += (sender, e) => done++;
				form.ComboBox1.Text = Ui.Site + "slow";
				form.Button4.PerformClick();
				if (key == Keys.None)
					form.Button3.PerformClick();
				else
					Ui.Raise(form.ComboBox1, "OnKeyDown", new KeyEventArgs(key));
				// The slow page must not complete within the wait, so the TimeoutException is the
				// pass, and the tab stays on about:blank.
				Assert.Throws<TimeoutException>(() => Ui.WaitFor(() => done > 0, 3));
				Assert.Equal("about:blank", Page(form).Url.ToString());
			});
		}

		[Theory]
		[InlineData(Keys.None)]
		[InlineData(Keys.F5)]
		public void RefreshAndF5LoadThePageAgainAndLogIt(Keys key)
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.ComboBox1.Text = Ui.Site + "one";
				Load(form, form.Button4.PerformClick);
				if (key == Keys.None)
					Load(form, form.Button5.PerformClick);
				else
					Load(form, () => Ui.Raise(form.ComboBox1, "OnKeyDown", new KeyEventArgs(key)));
				Assert.Equal(Ui.Site + "one", form.ComboBox1.Text);
				// Refresh logs the address it reloads, so one appears twice.
				Assert.Equal(new[] { Ui.Site + "one", Ui.Site + "one" }, History());
			});
		}

		[Fact]
		public void HomeOpensTheSavedHomepageAndLogsTheAddressLeft()
		{
			Ui.Run(() => {
				Form1 form = Open();
				MySettings.Default.home = Ui.Site + "home";
				Load(form, form.Button9.PerformClick);
				Assert.Equal(Ui.Site + "home", form.ComboBox1.Text);
				Assert.Equal(new[] { "about:blank" }, History());
			});
		}

		[Fact]
		public void TabsOpenAndCloseFromTheButtonsAndTheMenuButTheLastStays()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.Button6.PerformClick();
				form.AddTabToolStripMenuItem.PerformClick();
				Assert.Equal(3, form.TabControl1.TabPages.Count);
				Assert.Equal(2, form.TabControl1.SelectedIndex);
				Assert.IsType<WebBrowser>(form.TabControl1.TabPages[2].Controls[0]);
				Control closed = form.TabControl1.SelectedTab.Controls[0];
				// Closing a tab disposes its browser. The next two closes leave one tab, since the
				// last one stays, and a new tab then becomes index 1.
				form.Button7.PerformClick();
				Assert.True(closed.IsDisposed);
				form.DeleteTabToolStripMenuItem.PerformClick();
				form.Button7.PerformClick();
				Assert.Single(form.TabControl1.TabPages);
				form.Button6.PerformClick();
				Assert.Equal(1, form.TabControl1.SelectedIndex);
			});
		}

		[Theory]
		[InlineData("Button12", "visible1", "http://www.google.com/#sclient=psy&hl=en&site=&source=hp&q=")]
		[InlineData("Button13", "visible2", "http://www.youtube.com/results?search_query=")]
		[InlineData("Button14", "visible3", "http://www.bing.com/search?q=")]
		public void SearchButtonsOpenTheEnginesAddressForTheEscapedQuery(string button, string chosen, string engine)
		{
			Ui.Run(() => {
				MySettings.Default[chosen] = "True";
				Form1 form = Open();
				form.ComboBox2.Text = "a b&c";
				Load(form, ((Button)form.Panel1.Controls[button]).PerformClick);
				// "a b&c" goes into the address escaped as a%20b%26c. ComboBox1 shows the Uri's
				// form while History keeps the text as built, and the query is added once to
				// ComboBox2's items.
				Assert.Equal(new Uri(engine + "a%20b%26c").ToString(), form.ComboBox1.Text);
				Assert.Equal(new[] { engine + "a%20b%26c" }, History());
				Assert.Equal(new object[] { "a b&c" }, form.ComboBox2.Items.Cast<object>());
			});
		}

		[Fact]
		public void ClockShowsTheTimeOfDay()
		{
			Ui.Run(() => {
				Form1 form = Open();
				Ui.WaitFor(() => form.TextBox1.Text != "");
				Assert.InRange(DateTime.Parse(form.TextBox1.Text).TimeOfDay, DateTime.Now.TimeOfDay.Subtract(TimeSpan.FromSeconds(2)), DateTime.Now.TimeOfDay);
				// The time must fall in the two seconds before now. "0001" guards against the text
				// of an unset DateTime, whose year is 0001.
				Assert.DoesNotContain("0001", form.TextBox1.Text);
			});
		}

		[Fact]
		public void TabsAreDrawnWithTheTabImageAndTheirText()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.Button6.PerformClick();
				Rectangle tab = form.TabControl1.GetTabRect(1);
				using (var picture = new Bitmap(tab.Right + 4, tab.Bottom + 4))
				using (Graphics graphics = Graphics.FromImage(picture)) {
					graphics.Clear(Color.White);
					Ui.Raise(form.TabControl1, "OnDrawItem", new DrawItemEventArgs(graphics, form.Font, tab, 1, DrawItemState.Selected));
					// The tab is drawn onto white, so any pixel inside its rectangle with red
					// below 128 shows the image or text was drawn.
					Assert.Contains(Enumerable.Range(tab.Left, tab.Width).SelectMany(x => Enumerable.Range(tab.Top, tab.Height).Select(y => picture.GetPixel(x, y))), pixel => pixel.R < 128);
				}
			});
		}

		[Fact]
		public void ButtonsOpenTheHtmlEditorBookmarksAndSettingsWindows()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.Button11.PerformClick();
				form.Button8.PerformClick();
				form.Button10.PerformClick();
				Assert.True(MyProject.Forms.HTML.Visible);
				Assert.True(MyProject.Forms.Bookmarks.Visible);
				Assert.True(MyProject.Forms.Settings.Visible);
			});
		}

		[Fact]
		public void ANewWindowRequestGoesToTheNewWindowHandler()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.Button6.PerformClick();
				foreach (TabPage tab in form.TabControl1.TabPages) {
					// Raising the new-window event on each browser, old tab and new, must end in
					// an exception from Form1.NewWindow, which shows every tab's browser is wired
					// to that handler.
					var failure = Assert.Throws<TargetInvocationException>(() => Ui.Raise(tab.Controls[0], "OnNewWindow", new CancelEventArgs()));
					Assert.Contains("Form1.NewWindow", failure.InnerException.StackTrace);
				}
			});
		}

		[Fact]
		public void PrintPageShowsThePrintDialogFirst()
		{
			Ui.Run(() => {
				Form1 form = Open();
				Assert.Equal("Print", Ui.Answer(DialogResult.Cancel, form.Button15.PerformClick));
			});
		}

		[Fact]
		public void ClosingAsksWhenTwoTabsAreOpenAndSavesTheSettings()
		{
			Ui.Run(() => {
				Form1 form = Open();
				form.Button6.PerformClick();
				MySettings.Default.home = Ui.Site + "saved";
				// With two tabs, No leaves the window open, while Yes closes and disposes it. The
				// close saves the settings, so home survives the Reload.
				Assert.Equal("Are you sure, there's more than one tab open.", Ui.Answer(DialogResult.No, form.Close));
				Assert.True(form.Visible);
				Ui.Answer(DialogResult.Yes, form.Close);
				Assert.True(form.IsDisposed);
				MySettings.Default.Reload();
				Assert.Equal(Ui.Site + "saved", MySettings.Default.home);
			});
		}
	}
}
