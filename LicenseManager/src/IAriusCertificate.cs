/*
 * Read-only view of an issued licence certificate: the holder, expiry and grace days, licence
 * checks and values looked up by a context name, and validity and expiry tests.
 */
using System;

namespace LicenseManager
{
    public interface IAriusCertificate
    {
        string Email { get; }
        DateTime Expiration { get; }
        int GracePeriod { get; }
        bool IsLicensed(string context);
        string GetValue(string context);
        bool IsValid();
        bool IsExpired();
        int GraceLeft();
    }
}
