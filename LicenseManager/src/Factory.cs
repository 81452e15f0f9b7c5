/*
 * Builds the licence manager over a file certificate store kept under the user's ApplicationData
 * folder, in a fixed subfolder and then one per appName, and passes null where the tests pass a
 * service URL.
 */
using System;
using System.IO;

namespace LicenseManager
{
    public static class Factory
    {
        public static ILicenseManager CreateLicenseManager(string appName)
        {
            return new LicenseManagerImpl(CreateFileStore(
                Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Solrotec", appName)), null);
        }

        public static ICertificateStorage CreateFileStore(string configurationDir)
        {
            return new AppDataCertificateStore(configurationDir);
        }
    }
}
