/*
 * Test helpers. Data builds an AriusCertificateDataObject whose expiry is relative to now and
 * whose ComputerId either describes this machine or names another one. File turns such data into
 * an encrypted stream that the same store can read back. NewDir gives each caller a unique empty
 * directory.
 */
using System;
using System.IO;
using System.Text;
using System.Xml.Linq;
using LicenseManager;
using Solrotec.LicenseManager.Interface;

namespace LicenseManager.Tests
{
    /// <summary>Builds certificates (test code only) and a fresh temp store directory.</summary>
    public static class Certs
    {
        public static AriusCertificateDataObject Data(double expiresInDays, int grace = 3, bool thisMachine = true,
            params LicenseEntry[] licenses)
        {
            return new AriusCertificateDataObject
            {
                EmailAddress = "user@example.com",
                Expiration = DateTime.UtcNow.AddDays(expiresInDays),
                GracePeriod = grace,
                ComputerId = thisMachine
                    ? new ComputerId().ToXml()
                    : new XElement(XName.Get("ComputerId", XmlHelper.Namespace), "other-pc").ToString(),
                Licenses = licenses
            };
        }

        /// <summary>Encrypts the certificate the way a certificate file is made.</summary>
        public static Stream File(ICertificateStorage store, AriusCertificateDataObject data)
        {
            var ms = new MemoryStream();
            // Disposing the writer also disposes the stream from EncryptStream, so the encrypted
            // output is complete before ms is copied; MemoryStream.ToArray still works if that
            // closed ms, and the copy starts at position zero, ready to read.
            using (var w = new StreamWriter(store.EncryptStream(ms), Encoding.UTF8))
                w.Write(new AriusCertificate(data).ToXml());
            return new MemoryStream(ms.ToArray());
        }

        public static string NewDir()
        {
            // The N-format Guid keeps directory names unique across tests; LicenseManagerTests
            // deletes each one in Dispose.
            var dir = Path.Combine(Path.GetTempPath(), "lm-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            return dir;
        }
    }
}
