using System;
using System.IO;

namespace LicenseManager
{
    public class LicenseClient
    {
        private LicenseManagerImpl lm;
        private ICertificateStorage store;

        private LicenseClient(LicenseManagerImpl lm, ICertificateStorage store)
        {
            this.lm = lm;
            this.store = store;
        }

        public static LicenseClient Initialize()
        {
            var store = new AppDataCertificateStore(
                Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), @"Solrotec\Arius"));
            var url = string.IsNullOrEmpty(Environment.GetEnvironmentVariable("SOLROTEC_LM_TEST")) ? 
                "" : 
                "https://test-licensing.example/AriusCertificateAdmin/LicenseService";
            var lm = new LicenseManagerImpl(store, url);
            return new LicenseClient(lm, store);
        }

        public IAriusCertificate GetCertificate(string requestEmail)
        {
            return lm.GetCertificate((lm, cert) =>
            {
                // We might enter this block because the user's certificate has expired or 
                // the user has decided to bring a fresh copy, in this case we'll take the email
                // from the old certificate
                if (String.IsNullOrEmpty(requestEmail))
                {
                    if (cert != null)
                    {
                        // Attempt to bring the license up to date, may throw, the user will see the error
                        return lm.FetchFromServer(LicenseEvidence.FromEmail(cert.Email));
                    }
                    // Otherwise leave the certificate alone, nothing to do
                    return null;
                }
                else
                {
                    // User entered the email, we'll use what they supply
                    return lm.FetchFromServer(LicenseEvidence.FromEmail(requestEmail));
                }
            }, !String.IsNullOrEmpty(requestEmail));
        }

        public string GetLicensedEmail()
        {
            return store.LoadCertificate()?.Email;
        }
    }
}
