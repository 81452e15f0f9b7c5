/*
 * Carries the evidence for a license request, either a file name or an email address. The private
 * constructor and the two factories make sure exactly one of the two is set.
 */
using System;

namespace LicenseManager
{
    public class LicenseEvidence
    {
        public string LicenseFile
        {
            get;
            private set;
        }

        public string EmailAddress
        {
            get;
            private set;
        }

        private LicenseEvidence(string licenseFile, string emailAddress)
        {
            LicenseFile = licenseFile;
            EmailAddress = emailAddress;
        }

        public static LicenseEvidence FromFile(string licenseFile)
        {
            // Null, empty and whitespace-only values are rejected, so the chosen field is never
            // blank.
            if (String.IsNullOrWhiteSpace(licenseFile))
                throw new ArgumentException("Missing file name", "licenseFile");
            return new LicenseEvidence(licenseFile, null);
        }

        public static LicenseEvidence FromEmail(string emailAddress)
        {
            if (String.IsNullOrWhiteSpace(emailAddress))
                throw new ArgumentException("Missing email address", "emailAddress");
            return new LicenseEvidence(null, emailAddress);
        }
    }
}
