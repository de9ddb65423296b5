// Stand-in for the browser engine behind VELTELIX (WebView, its tasks, the web engine and the
// debugger). No renderer is rebuilt here: a WebView keeps the URL or HTML it is given and shows
// the text of the page; it runs no JavaScript.
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.Net;
using System.Text.RegularExpressions;
using VELTELIX.Base;
using VELTELIX.Base.Collections;
using VELTELIX.Pdf;
using VELTELIX.Pdf.Internal;
using VELTELIX.WebBrowser.DOM;

namespace VELTELIX.WebBrowser
{
    public enum PrintResult { OK }

    /// <summary>The outcome of a navigation.</summary>
    public interface INavigationResult
    {
        string Url { get; }
    }

    /// <summary>A request for a URL.</summary>
    public class Request
    {
        public Request(string url) { Url = url; }

        public string Url { get; private set; }
    }

    /// <summary>A script queued on a WebView; it ends when the view has run it.</summary>
    public class ScriptTask : WaitableTask
    {
        public ScriptTask(string script) { Script = script; }

        public string Script { get; private set; }

        public string FrameName { get; set; }
    }

    /// <summary>A browser view: loads a URL, a request or HTML, and keeps the text of the page.</summary>
    public class WebView
    {
        private sealed class Page : INavigationResult
        {
            public string Url { get; set; }
            public string Html { get; set; }
            public string Text { get; set; }
        }

        private readonly NavigationHistory<Page> history = new NavigationHistory<Page>();

        /// <summary>Raised when the page shown changes (the hosting control repaints).</summary>
        internal event EventHandler PageChanged;

        internal System.Windows.Forms.Control Host { get; set; }

        public string Url { get { return history.Current == null ? null : history.Current.Url; } }

        internal string Text { get { return history.Current == null ? string.Empty : history.Current.Text; } }

        public WaitableTask LoadUrl(string url, bool skipCache = false)
        {
            return WaitableTask.Run(() => Show(Fetch(url)));
        }

        public bool LoadUrlAndWait(string url)
        {
            WaitableTask task = LoadUrl(url);
            task.WaitOne();
            return task.Exception == null;
        }

        public WaitableTask LoadRequestCore(Request request, bool skipCache)
        {
            return LoadUrl(request.Url, skipCache);
        }

        public WaitableTask LoadHtml(string html, string baseUrl = null)
        {
            return WaitableTask.Run(() => Show(new Page { Url = baseUrl ?? "about:blank", Html = html, Text = HtmlText.From(html) }));
        }

        public void Reload(bool skipCache)
        {
            Page page = history.Current;
            if (page == null) return;
            if (page.Html == null) page.Text = Fetch(page.Url).Text;
            OnPageChanged();
        }

        public void GoBack()
        {
            if (history.Back()) OnPageChanged();
        }

        public void GoForward()
        {
            if (history.Forward()) OnPageChanged();
        }

        /// <summary>Runs func on the thread of the hosting control (or here, when there is none).</summary>
        public WaitableTask InvokeOnUIThread(Func<WaitableTask> func, bool wait)
        {
            if (Host != null && Host.IsHandleCreated && Host.InvokeRequired)
                return (WaitableTask)Host.Invoke(func);
            return func();
        }

        /// <summary>Queues a script. Scripts end in the order queued; there is no script engine,
        /// so only an empty script (a wait for the queue) succeeds.</summary>
        public void QueueScriptTask(ScriptTask task)
        {
            if (string.IsNullOrEmpty(task.Script)) task.SetResult(null);
            else task.SetException(new NotSupportedException("This engine stand-in runs no JavaScript."));
        }

        /// <summary>Prints the page: its HTML (or text) is converted to PDF and sent to the printer.</summary>
        public WaitableTask PrintCore(string documentName, PrinterSettings printerSettings, PageSettings pageSettings)
        {
            Page page = history.Current;
            var doc = new PdfDocument();
            HtmlToPdf.ConvertHtml(page == null ? string.Empty : page.Html ?? WebUtility.HtmlEncode(page.Text), doc);
            if (documentName != null) doc.Title = documentName;
            return doc.Print(printerSettings, pageSettings);
        }

        private Page Show(Page page)
        {
            history.Add(page);
            OnPageChanged();
            return page;
        }

        private void OnPageChanged()
        {
            EventHandler handler = PageChanged;
            if (handler != null) handler(this, EventArgs.Empty);
        }

        private static Page Fetch(string url)
        {
            byte[] data = Base.Url.Read(url);
            if (PdfText.IsPdf(data))
                return new Page { Url = url, Text = string.Join(Environment.NewLine, PdfText.Read(data)) };
            string html = System.Text.Encoding.UTF8.GetString(data);
            return new Page { Url = url, Html = html, Text = HtmlText.From(html) };
        }
    }
}

namespace VELTELIX.WebBrowser.Runtime
{
    /// <summary>Licensing of the browser engine. The stand-in holds no key.</summary>
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    public static class License
    {
        public static void AddLicense(string key) { }
    }
}

namespace VELTELIX.WebBrowser.DOM
{
    /// <summary>The text of an HTML document as the stand-in shows it: one line per block,
    /// table cells apart by spaces, tags, scripts and styles dropped, entities decoded.</summary>
    public static class HtmlText
    {
        public static string From(string html)
        {
            if (string.IsNullOrEmpty(html)) return string.Empty;
            string text = Regex.Replace(html, @"<(script|style|head)\b.*?</\1\s*>", string.Empty, RegexOptions.IgnoreCase | RegexOptions.Singleline);
            text = Regex.Replace(text, @"<!--.*?-->", string.Empty, RegexOptions.Singleline);
            text = Regex.Replace(text, @"<\s*(br|/p|/div|/tr|/h[1-6]|/li|/table|/caption)\b[^>]*>", "\n", RegexOptions.IgnoreCase);
            text = Regex.Replace(text, @"<\s*/t[dh]\s*>", " ", RegexOptions.IgnoreCase);
            text = Regex.Replace(text, @"<[^>]*>", string.Empty);
            text = WebUtility.HtmlDecode(text);
            var lines = new List<string>();
            foreach (string line in text.Split('\n'))
            {
                string trimmed = Regex.Replace(line, @"[ \t\r\u00A0]+", " ").Trim();
                if (trimmed.Length > 0) lines.Add(trimmed);
            }
            return string.Join(Environment.NewLine, lines);
        }
    }
}

namespace VELTELIX.WebEngine
{
    /// <summary>The browser engine process. The stand-in has no engine process: Start has
    /// nothing to launch.</summary>
    public class Engine
    {
        private static readonly Engine defaultEngine = new Engine();

        public static Engine Default { get { return defaultEngine; } }

        public void Start() { }
    }
}

namespace VELTELIX.Internal
{
    /// <summary>The engine's web debugger. The stand-in has no debugger window: enabling it
    /// reports it open at once.</summary>
    public static class Debug
    {
        public static event EventHandler DebuggerOpened;

        public static void Enable()
        {
            EventHandler handler = DebuggerOpened;
            if (handler != null) handler(null, EventArgs.Empty);
        }
    }
}
