/*
 * Keeps a single instance running: startup tries a named mutex without waiting and shuts down if
 * another process holds it, and exit releases it.
 */
using System.Windows;
using System.Threading;

namespace Ready
{
    public partial class App : Application
    {
        static readonly Mutex mutex = new Mutex(false, "ReadySeltador");
        static bool hasMutexHandle = false;

        protected override void OnStartup(StartupEventArgs e)
        {
            hasMutexHandle = mutex.WaitOne(0, false);
            if (hasMutexHandle == true)
            {
                base.OnStartup(e);
                return;
            }
            this.Shutdown();
        }

        protected override void OnExit(ExitEventArgs e)
        {
            base.OnExit(e);
            // An instance that never got the mutex only closes its handle, because releasing a
            // mutex the thread does not own throws.
            if (hasMutexHandle)
                mutex.ReleaseMutex();
            mutex.Close();
        }
    }
}
