/*
 * Wraps the library's WaitableTask objects and plain synchronous calls as standard .NET Tasks
 * through TaskCompletionSource. StartWaitableTask runs the creator on the caller's thread, links
 * the token to the WaitableTask, and completes the Task from OnDone. RunOnThreadPool runs a
 * function on a pool thread.
 */
using System;
using System.Runtime.CompilerServices;
using System.Security;
using System.Security.Permissions;
using System.Threading;
using VELTELIX.Base;

namespace VELTELIX.Internal
{
    internal class TaskBridge
    {
        static public System.Threading.Tasks.Task<TResult> StartWaitableTask<TResult>(Func<WaitableTask> taskCreator, System.Threading.CancellationToken cancellationToken = default(System.Threading.CancellationToken))
        {
            var tcs = new System.Threading.Tasks.TaskCompletionSource<TResult>();
            WaitableTask task = taskCreator();
            // A token that is already cancelled runs this callback at once during Register.
            cancellationToken.Register(() => task.SetCanceled());
            task.OnDone(delegate () {
                if (task.Exception != null)
                {
                    tcs.SetException(task.Exception);
                }
                else
                {
                    // The result is cast, so the creator must produce a TResult.
                    tcs.SetResult((TResult)task.Result);
                }
            }, false);
            return tcs.Task;
        }

        static public System.Threading.Tasks.Task StartWaitableTask(Func<WaitableTask> taskCreator)
        {
            // Using object lets any result pass the cast.
            return StartWaitableTask<object>(taskCreator);
        }

        static public System.Threading.Tasks.Task<TResult> RunOnThreadPool<TResult>(Func<TResult> func)
        {
            var tcs = new System.Threading.Tasks.TaskCompletionSource<TResult>();
            System.Threading.ThreadPool.QueueUserWorkItem(new System.Threading.WaitCallback(x =>
            {
                try
                {
                    TResult result = func();
                    tcs.SetResult(result);
                }
                catch (Exception ex)
                {
                    // The exception becomes a faulted Task instead of escaping on the pool thread.
                    tcs.SetException(ex);
                }
            }));
            return tcs.Task;
        }
    }
}
