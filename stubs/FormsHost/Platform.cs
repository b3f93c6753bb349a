// A stand-in for the Xamarin.Forms platform (Android/iOS), which is not available here. It does the
// platform's part and no more: the services Forms asks of a platform and the platform's main loop.
using System;
using System.Collections.Concurrent;
using System.IO;
using System.Reflection;
using System.Threading;
using System.Threading.Tasks;
using Xamarin.Forms;
using Xamarin.Forms.Internals;

namespace FormsHost
{
    /// <summary>
    /// The host's main loop: a single-threaded SynchronizationContext the host pumps. It counts the
    /// app's running async void methods so the host can wait until they are done.
    /// </summary>
    class MainLoop : SynchronizationContext
    {
        private readonly BlockingCollection<(SendOrPostCallback, object)> _queue = new BlockingCollection<(SendOrPostCallback, object)>();
        private int _operations;

        /// <summary>Messages of exceptions that escaped the app's code since last cleared.</summary>
        public readonly System.Collections.Generic.List<string> Errors = new System.Collections.Generic.List<string>();

        public override void Post(SendOrPostCallback d, object state)
        {
            _queue.Add((d, state));
        }

        public override void OperationStarted()
        {
            Interlocked.Increment(ref _operations);
        }

        public override void OperationCompleted()
        {
            Interlocked.Decrement(ref _operations);
            // Wakes the loop in case it waits for this operation.
            Post(_ => { }, null);
        }

        public override SynchronizationContext CreateCopy()
        {
            return this;
        }

        /// <summary>
        /// Runs posted work on the calling thread until nothing is queued and no async void method
        /// is still running. An exception is recorded, not rethrown.
        /// </summary>
        public void RunUntilIdle()
        {
            while (_queue.Count > 0 || Volatile.Read(ref _operations) > 0)
            {
                var (d, state) = _queue.Take();
                try
                {
                    d(state);
                }
                catch (Exception ex)
                {
                    Errors.Add(ex.GetType().Name + ": " + ex.Message);
                }
            }
        }
    }

    /// <summary>
    /// The platform services Forms calls; the members Forms does not call here are not supported.
    /// </summary>
    class PlatformServices : IPlatformServices
    {
        private readonly MainLoop _loop;

        public PlatformServices(MainLoop loop)
        {
            _loop = loop;
        }

        public bool IsInvokeRequired => SynchronizationContext.Current != _loop;

        public string RuntimePlatform => "FormsHost";

        public OSAppTheme RequestedTheme => OSAppTheme.Unspecified;

        public void BeginInvokeOnMainThread(Action action)
        {
            _loop.Post(_ => action(), null);
        }

        public Assembly[] GetAssemblies()
        {
            return AppDomain.CurrentDomain.GetAssemblies();
        }

        public double GetNamedSize(NamedSize size, Type targetElementType, bool useOldSizes)
        {
            switch (size)
            {
                case NamedSize.Micro: return 10;
                case NamedSize.Small: return 12;
                case NamedSize.Medium: return 17;
                case NamedSize.Large: return 22;
                default: return 14;
            }
        }

        public Ticker CreateTicker() => throw new NotSupportedException();
        public string GetHash(string input) => throw new NotSupportedException();
        public string GetMD5Hash(string input) => throw new NotSupportedException();
        public Color GetNamedColor(string name) => throw new NotSupportedException();
        public SizeRequest GetNativeSize(VisualElement view, double widthConstraint, double heightConstraint) => throw new NotSupportedException();
        public Task<Stream> GetStreamAsync(Uri uri, CancellationToken cancellationToken) => throw new NotSupportedException();
        public IIsolatedStorageFile GetUserStoreForApplication() => throw new NotSupportedException();
        public void OpenUriAction(Uri uri) => throw new NotSupportedException();
        public void QuitApplication() => throw new NotSupportedException();
        public void StartTimer(TimeSpan interval, Func<bool> callback) => throw new NotSupportedException();
    }

    /// <summary>The platform's system resources, which Application reads; none here.</summary>
    class SystemResources : ISystemResourcesProvider
    {
        public IResourceDictionary GetSystemResources()
        {
            return new ResourceDictionary();
        }
    }
}
