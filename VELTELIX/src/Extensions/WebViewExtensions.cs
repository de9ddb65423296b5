using System;
using VELTELIX.Base;
using VELTELIX.Internal;
using VELTELIX.WebBrowser;
using System.Drawing.Printing;
using System.Threading;

namespace VELTELIX.Extensions
{
    /// <summary>
    /// Extension methods for <see cref="WebView"/>.
    /// </summary>
    public static class WebViewExtensions
    {
        /// <summary>
        /// Waits for all running scripts to complete.
        /// </summary>
        /// <param name="webView">The <see cref="WebView"/>.</param>
        /// <returns>A task which returns when the last script completes.</returns>
        public static System.Threading.Tasks.Task WaitForReadyAsync(this WebView webView)
        {
            // An empty script is queued behind any scripts already queued, so the task completes
            // only after they have run.
            return webView.EvalScriptAsync(string.Empty);
        }

        /// <summary>
        /// Executes a JavaScript. 
        /// </summary>
        /// <param name="webView">The <see cref="WebView"/>.</param>
        /// <param name="script">The script to execute.</param>
        /// <param name="frameName">The name of the frame to execute on. Null for main frame.</param>
        /// <typeparam name="TResult">The result type expected.</typeparam>
        /// <returns></returns>
        public static System.Threading.Tasks.Task<TResult> EvalScriptAsync<TResult>(this WebView webView, string script, string frameName = null)
        {
            Func<WaitableTask> taskCreator = delegate ()
            {
                // The script task is created and queued on the UI thread, and the waitable task is
                // handed back to TaskBridge.
                return webView.InvokeOnUIThread(delegate ()
                {
                    ScriptTask scriptTask = new ScriptTask(script) { FrameName = frameName };
                    webView.QueueScriptTask(scriptTask);
                    return scriptTask;
                }, false);
            };
            return TaskBridge.StartWaitableTask<TResult>(taskCreator);
        }

        /// <summary>
        /// Executes a JavaScript.
        /// Equivalent to <see cref="EvalScriptAsync{TResult}(WebView, string, string)"/>, but specifying <see cref="object"/> as the return type.
        /// </summary>
        /// <param name="webView">The <see cref="WebView"/>.</param>
        /// <param name="script">The script to execute.</param>
        /// <param name="frameName">The name of the frame to execute on. Null for main frame.</param>
        /// <returns></returns>
        public static System.Threading.Tasks.Task EvalScriptAsync(this WebView webView, string script, string frameName = null)
        {
            // Uses object as the result type, so any script result passes the cast.
            return webView.EvalScriptAsync<object>(script, frameName);
        }

        /// <summary>
        /// Equivalent to <see cref="WebView.LoadUrl(string, bool)"/>, but returning <see cref="System.Threading.Tasks.Task{INavigationResult}"/>.
        /// </summary>
        /// <param name="webView">The webview to use.</param>
        /// <param name="url">The URL to load.</param>
        /// <param name="skipCache">True to skip any cached content.</param>
        /// <param name="cancellationToken">A token for aborting the load.</param>
        /// <returns></returns>
        public static System.Threading.Tasks.Task<INavigationResult> LoadUrlAsync(this WebView webView, string url, bool skipCache = false, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Cancelling the token calls SetCanceled on the navigation task, which aborts the
            // load. The load itself is started on the UI thread.
            return TaskBridge.StartWaitableTask<INavigationResult>(() => { return webView.InvokeOnUIThread(() => webView.LoadUrl(url, skipCache), false); }, cancellationToken);
        }

        /// <summary>
        /// Equivalent to <see cref="WebView.LoadRequest(Request, bool)"/>, but returning <see cref="System.Threading.Tasks.Task{INavigationResult}"/>.
        /// </summary>
        /// <param name="webView">The webview to use.</param>
        /// <param name="request">The <see cref="Request"/> object.</param>
        /// <param name="skipCache">True to skip any cached content.</param>
        /// <param name="cancellationToken">A token for aborting the load.</param>
        /// <returns></returns>
        public static System.Threading.Tasks.Task<INavigationResult> LoadRequestAsync(this WebView webView, Request request, bool skipCache = false, CancellationToken cancellationToken = default(CancellationToken))
        {
            // Goes through LoadRequestCore on the UI thread. Cancellation works the same way as in
            // LoadUrlAsync.
            return TaskBridge.StartWaitableTask<INavigationResult>(() => { return webView.InvokeOnUIThread(() => webView.LoadRequestCore(request, skipCache), false); }, cancellationToken);
        }

        /// <summary>
        /// Equivalent to <see cref="WebView.LoadHtml(string, string)"/>, but returning <see cref="System.Threading.Tasks.Task{INavigationResult}"/>.
        /// </summary>
        /// <param name="webView">The webview to use.</param>
        /// <param name="html">The HTML to load. Actually can be any kind of resource.</param>
        /// <param name="baseUrl">The base URL associated to the HTML.</param>
        /// <param name="cancellationToken">A token for aborting the load.</param>
        public static System.Threading.Tasks.Task<INavigationResult> LoadHtmlAsync(this WebView webView, string html, string baseUrl = null, CancellationToken cancellationToken = default(CancellationToken))
        {
            // A null baseUrl is passed through unchanged to LoadHtml.
            return TaskBridge.StartWaitableTask<INavigationResult>(() => { return webView.InvokeOnUIThread(() => webView.LoadHtml(html, baseUrl), false); }, cancellationToken);
        }
        
        /// <summary>
        /// Prints the HTML content in this control.
        /// Equivalent to <see cref="WebView.Print(PrinterSettings, PageSettings)"/>.
        /// </summary>
        /// <param name="webView">The webview to use.</param>
        /// <param name="printerSettings">The desired printer settings. Specify null to use the defaults.</param>
        /// <param name="pageSettings">The desired page settings. Specify null to use the defaults.</param>
        /// <returns></returns>
        public static System.Threading.Tasks.Task<PrintResult> PrintAsync(this WebView webView, 
            PrinterSettings printerSettings = null, PageSettings pageSettings = null)
        {
            // PrintCore is given null as its first argument, and the call runs on the UI thread.
            Func<WaitableTask> taskCreator = () => webView.InvokeOnUIThread(() => webView.PrintCore(null, printerSettings, pageSettings), false);
            return TaskBridge.StartWaitableTask<PrintResult>(taskCreator);
        }

        /// <summary>
        /// Ask this webview to open the Web Debugger.
        /// </summary>
        /// <param name="webView">The webview to act on.</param>
        /// <returns></returns>
        public static System.Threading.Tasks.Task DebugAsync(this VELTELIX.WebBrowser.WebView webView)
        {
            // The returned task completes the first time DebuggerOpened fires after this
            // subscription.
            Func<WaitableTask> func = () =>
            {
                WaitableTask waitableTask = new WaitableTask();
                EventHandler handler = null;
                handler = delegate (object sender, EventArgs e)
                {
                    // The handler unsubscribes itself before completing the task, so a later
                    // opening of the debugger does not complete it a second time.
                    VELTELIX.Internal.Debug.DebuggerOpened -= handler;
                    waitableTask.SetResult(null);
                };
                // The handler must be attached before Enable, or an event raised during Enable
                // would be missed and the task would never complete.
                VELTELIX.Internal.Debug.DebuggerOpened += handler;
                VELTELIX.Internal.Debug.Enable();
                return waitableTask;
            };
            return TaskBridge.StartWaitableTask(func);
        }
    }
}
