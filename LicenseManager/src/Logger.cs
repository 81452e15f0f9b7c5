/*
 * Static logging hook that forwards messages to the ILogger given to Initialize and drops them
 * until one is set.
 */
namespace LicenseManager
{
    public class Logger
    {
        private static ILogger _impl;

        public static void Log(string msg)
        {
            _impl?.Log(msg);
        }

        public static void Initialize(ILogger impl)
        {
            _impl = impl;
        }
    }
}
