// Stand-in page engine, not a renderer: Mono's WebBrowser on these machines has no page engine, so
// it loads this one when MONO_BROWSER_ENGINE=webkit and this folder is on MONO_PATH. It fetches
// pages with .NET's own web client, keeps its own history and tells Mono's WebBrowser how a load
// goes; it draws nothing. Members that the browser's jobs don't reach throw NotSupportedException.
using System;
using System.Collections.Generic;
using System.Net;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Text.RegularExpressions;
using System.Threading;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
	public class WebBrowser : IWebBrowser, INavigation
	{
		readonly List<string> history = new List<string> ();
		int current = -1;
		int loads;
		IDocument document;

		public bool Load (IntPtr handle, int width, int height) { return true; }
		public void Shutdown () { Stop (); }
		public void FocusIn (FocusOption focus) { }
		public void FocusOut () { }
		public void Activate () { }
		public void Deactivate () { }
		public void Resize (int width, int height) { }
		/// <summary>
		/// Every Render overload throws NotSupportedException here, whereas a real page engine
		/// displays the given content in the browser's window.
		/// </summary>
		public void Render (byte[] data) { throw new NotSupportedException (); }
		public void Render (string html) { throw new NotSupportedException (); }
		public void Render (string html, string uri, string contentType) { throw new NotSupportedException (); }
		public void ExecuteScript (string script) { throw new NotSupportedException (); }
		public bool Initialized { get { return true; } }
		public IWindow Window { get { throw new NotSupportedException (); } }
		public IDocument Document { get { return document; } }
		public bool Offline { get { return false; } set { throw new NotSupportedException (); } }
		public INavigation Navigation { get { return this; } }

#pragma warning disable 67
		public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick, MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
		public event EventHandler Focus;
		public event CreateNewWindowEventHandler CreateNewWindow;
		public event AlertEventHandler Alert;
		public event LoadStartedEventHandler LoadStarted;
		public event LoadCommitedEventHandler LoadCommited;
		public event ProgressChangedEventHandler ProgressChanged;
		public event LoadFinishedEventHandler LoadFinished;
		public event StatusChangedEventHandler StatusChanged;
		public event SecurityChangedEventHandler SecurityChanged;
		public event ContextMenuEventHandler ContextMenuShown;
		public event NavigationRequestedEventHandler NavigationRequested;
#pragma warning restore 67

		public bool CanGoBack { get { return current > 0; } }
		public bool CanGoForward { get { return current < history.Count - 1; } }
		public int HistoryCount { get { return history.Count; } }

		public bool Back ()
		{
			if (!CanGoBack)
				return false;
			Open (history [--current]);
			return true;
		}

		public bool Forward ()
		{
			if (!CanGoForward)
				return false;
			Open (history [++current]);
			return true;
		}

		public void Go (string url)
		{
			if (!url.Contains ("://") && !url.StartsWith ("about:", StringComparison.OrdinalIgnoreCase))
				url = "http://" + url;
			history.RemoveRange (current + 1, history.Count - current - 1);
			history.Add (url);
			current++;
			Open (url);
		}

		public void Go (string url, LoadFlags flags) { Go (url); }
		public void Reload () { if (current >= 0) Open (history [current]); }
		public void Reload (ReloadOption option) { Reload (); }
		public void Stop () { Interlocked.Increment (ref loads); }
		public void Home () { throw new NotSupportedException (); }
		public void Go (int offset) { throw new NotSupportedException (); }
		public void Go (int offset, bool relative) { throw new NotSupportedException (); }

		// The load runs after Go has returned: the page is fetched on a worker thread, and each
		// event is raised on the thread that asked for it, unless a newer load or Stop came since.
		void Open (string url)
		{
			int load = Interlocked.Increment (ref loads);
			SynchronizationContext ui = SynchronizationContext.Current ?? new SynchronizationContext ();
			ui.Post (delegate {
				if (load != loads)
					return;
				if (LoadStarted != null)
					LoadStarted (this, new LoadStartedEventArgs (url, ""));
				if (ProgressChanged != null)
					ProgressChanged (this, new ProgressChangedEventArgs (0, 100));
			}, null);
			ThreadPool.QueueUserWorkItem (delegate {
				string title = "";
				if (!url.StartsWith ("about:", StringComparison.OrdinalIgnoreCase)) {
					try {
						using (WebClient client = new WebClient ()) {
							Match match = Regex.Match (client.DownloadString (url), "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase | RegexOptions.Singleline);
							title = match.Success ? System.Web.HttpUtility.HtmlDecode (match.Groups [1].Value.Trim ()) : "";
						}
					} catch (System.Exception e) {
						title = e.Message;
					}
				}
				ui.Post (delegate {
					if (load != loads)
						return;
					document = (IDocument) new Page (url, title).GetTransparentProxy ();
					if (LoadCommited != null)
						LoadCommited (this, new LoadCommitedEventArgs (url));
					if (ProgressChanged != null)
						ProgressChanged (this, new ProgressChangedEventArgs (100, 100));
					if (LoadFinished != null)
						LoadFinished (this, new LoadFinishedEventArgs (url));
				}, null);
			});
		}

		// A loaded page as Mono's WebBrowser reads it: its address and its title.
		class Page : RealProxy
		{
			readonly string url, title;

			public Page (string url, string title) : base (typeof (IDocument))
			{
				this.url = url;
				this.title = title;
			}

			public override IMessage Invoke (IMessage message)
			{
				IMethodCallMessage call = (IMethodCallMessage) message;
				if (call.MethodName == "get_Url")
					return new ReturnMessage (url, null, 0, call.LogicalCallContext, call);
				if (call.MethodName == "get_Title")
					return new ReturnMessage (title, null, 0, call.LogicalCallContext, call);
				// Any document member other than Url and Title, such as its body or its elements,
				// fails here with NotSupportedException, whereas a real engine's document answers
				// it from the loaded page.
				return new ReturnMessage (new NotSupportedException (call.MethodName), call);
			}
		}
	}
}
