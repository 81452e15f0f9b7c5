/*
 * Single-method sink for diagnostic text; each implementation decides where messages go.
 */
namespace LicenseManager
{
    public interface ILogger
    {
        void Log(string msg);
    }
}
