using System;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using ValvaBex._0.My;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ValvaBex._0.Tests
{
	/// <summary>
	/// Runs each test's steps on one window thread with its own message loop, as the program runs,
	/// and serves the pages the browser opens on 127.0.0.1.
	/// </summary>
	internal static class Ui
	{
		private static readonly Control host = Start();

		/// <summary>The address of the served pages; each page's title is its path.</summary>
		public static readonly string Site = Serve();

		private static Control Start()
		{
			Control control = null;
			var ready = new ManualResetEventSlim();
			var thread = new Thread(() => {
				control = new Control();
				IntPtr handle = control.Handle;
				ready.Set();
				Application.Run();
			});
			thread.SetApartmentState(ApartmentState.STA);
			thread.IsBackground = true;
			thread.Start();
			ready.Wait();
			// Ends the window thread before the runner exits, so that Mono doesn't abort it in the middle of painting.
			AppDomain.CurrentDomain.ProcessExit += delegate {
				control.Invoke((MethodInvoker)delegate {
					foreach (Form form in Application.OpenForms.Cast<Form>().ToArray())
						form.Dispose();
					Application.ExitThread();
				});
				thread.Join();
			};
			return control;
		}

		private static string Serve()
		{
			var probe = new TcpListener(IPAddress.Loopback, 0);
			probe.Start();
			string site = "http://127.0.0.1:" + ((IPEndPoint)probe.LocalEndpoint).Port + "/";
			probe.Stop();
			var listener = new HttpListener();
			listener.Prefixes.Add(site);
			listener.Start();
			new Thread(() => {
				while (true) {
					HttpListenerContext context = listener.GetContext();
					ThreadPool.QueueUserWorkItem(delegate {
						string page = context.Request.Url.AbsolutePath.Trim('/');
						if (page == "slow")
							Thread.Sleep(2000);
						byte[] body = Encoding.UTF8.GetBytes("<html><head><title>" + page + "</title></head></html>");
						context.Response.OutputStream.Write(body, 0, body.Length);
						context.Response.Close();
					});
				}
			}) { IsBackground = true }.Start();
			return site;
		}

		/// <summary>Runs the steps on the window thread, with every window closed and the stored settings at their defaults.</summary>
		public static void Run(Action steps)
		{
			Exception failure = null;
			host.Invoke((MethodInvoker)delegate {
				try {
					foreach (Form form in Application.OpenForms.Cast<Form>().Concat(Windows()).ToArray())
						form.Dispose();
					MySettings.Default.Reset();
					steps();
				} catch (Exception e) {
					failure = e;
				}
			});
			if (failure != null)
				ExceptionDispatchInfo.Capture(failure).Throw();
		}

		/// <summary>The default instances of the program's windows.</summary>
		public static Form[] Windows()
		{
			return new Form[] { MyProject.Forms.Form1, MyProject.Forms.Settings, MyProject.Forms.HTML, MyProject.Forms.History, MyProject.Forms.Bookmarks, MyProject.Forms.Problems };
		}

		/// <summary>Lets the windows work until the condition holds.</summary>
		public static void WaitFor(Func<bool> condition, int seconds = 10)
		{
			DateTime until = DateTime.Now.AddSeconds(seconds);
			while (!condition()) {
				if (DateTime.Now > until)
					throw new TimeoutException();
				Application.DoEvents();
				Thread.Sleep(10);
			}
		}

		/// <summary>Runs the action and answers the dialog it shows; returns a message box's text or another dialog's title.</summary>
		public static string Answer(DialogResult answer, Action action)
		{
			string text = null;
			using (var timer = new System.Windows.Forms.Timer { Interval = 50 }) {
				timer.Tick += delegate {
					Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(form => form.Modal);
					if (box != null) {
						timer.Stop();
						FieldInfo message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
						text = message != null ? (string)message.GetValue(box) : box.Text;
						box.DialogResult = answer;
					}
				};
				timer.Start();
				action();
			}
			return text;
		}

		/// <summary>Raises a control's protected On... event method, as the user's input would.</summary>
		public static void Raise(Control control, string method, EventArgs e)
		{
			control.GetType().GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });
		}
	}
}
