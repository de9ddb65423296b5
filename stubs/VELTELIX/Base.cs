// Stand-in for the browser/PDF engine behind VELTELIX (its Base part). There is no browser engine
// on this machine: this file holds the engine's task type that VELTELIX and the program wait on.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text.RegularExpressions;
using System.Threading;

namespace VELTELIX.Base
{
    /// <summary>Log levels of the engine; the stand-in logs nothing.</summary>
    public enum LogLevel { None }

    /// <summary>
    /// A pending operation of the engine. It ends once, with a result, an exception or a cancel;
    /// callbacks registered with OnDone run when it ends (at once when it already has).
    /// </summary>
    public class WaitableTask
    {
        private readonly ManualResetEvent done = new ManualResetEvent(false);
        private readonly List<Action> callbacks = new List<Action>();
        private bool ended;

        public object Result { get; private set; }

        public Exception Exception { get; private set; }

        public void SetResult(object result) { End(result, null); }

        public void SetException(Exception exception) { End(null, exception); }

        public void SetCanceled() { End(null, new OperationCanceledException()); }

        /// <summary>Runs callback when the task ends; with invokeOnUIThread it is posted to the
        /// synchronization context of the caller, when there is one.</summary>
        public void OnDone(Action callback, bool invokeOnUIThread)
        {
            SynchronizationContext context = invokeOnUIThread ? SynchronizationContext.Current : null;
            Action run = context == null ? callback : () => context.Post(_ => callback(), null);
            lock (callbacks)
            {
                if (!ended)
                {
                    callbacks.Add(run);
                    return;
                }
            }
            run();
        }

        /// <summary>Blocks until the task has ended.</summary>
        public bool WaitOne() { return done.WaitOne(); }

        private void End(object result, Exception exception)
        {
            Action[] toRun;
            lock (callbacks)
            {
                if (ended) return;
                ended = true;
                Result = result;
                Exception = exception;
                toRun = callbacks.ToArray();
                callbacks.Clear();
            }
            done.Set();
            foreach (Action callback in toRun) callback();
        }

        /// <summary>A task that has already ended with the outcome of work.</summary>
        internal static WaitableTask Run(Func<object> work)
        {
            var task = new WaitableTask();
            try
            {
                task.SetResult(work());
            }
            catch (Exception ex)
            {
                task.SetException(ex);
            }
            return task;
        }
    }
}

namespace VELTELIX.Base
{
    /// <summary>Reads what a URL names: http(s) and ftp through WebClient, else a local file.</summary>
    internal static class Url
    {
        internal static byte[] Read(string url)
        {
            if (Regex.IsMatch(url, "^(https?|ftp)://", RegexOptions.IgnoreCase))
                using (var client = new WebClient()) return client.DownloadData(url);
            return File.ReadAllBytes(url.StartsWith("file:", StringComparison.OrdinalIgnoreCase) ? new Uri(url).LocalPath : url);
        }
    }
}

namespace VELTELIX.Base.Collections
{
    /// <summary>The back/forward list of a view: adding drops what lay ahead of the current entry.</summary>
    public class NavigationHistory<T>
    {
        private readonly List<T> entries = new List<T>();
        private int current = -1;

        public T Current { get { return current < 0 ? default(T) : entries[current]; } }

        public void Add(T entry)
        {
            entries.RemoveRange(current + 1, entries.Count - current - 1);
            entries.Add(entry);
            current = entries.Count - 1;
        }

        public bool Back()
        {
            if (current <= 0) return false;
            current--;
            return true;
        }

        public bool Forward()
        {
            if (current >= entries.Count - 1) return false;
            current++;
            return true;
        }
    }
}
