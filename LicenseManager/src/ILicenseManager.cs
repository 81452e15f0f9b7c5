/*
 * Client-facing licensing contract: GetCertificate returns a usable certificate and calls the
 * interaction callback with the manager and the current certificate (possibly null) when it cannot
 * use the stored one. A certificate can also come from a file, from the server or from an
 * installed offline request.
 */
using System;
using System.IO;

namespace LicenseManager
{
    public interface ILicenseManager
    {
        string AriusVersion { get; set; }
        IAriusCertificate GetCertificate(Func<ILicenseManager, IAriusCertificate, IAriusCertificate> interaction, bool force);
        IAriusCertificate LoadFile(string fileName);
        IAriusCertificate FetchFromServer(LicenseEvidence evidence);
        void SaveRequest(LicenseEvidence evidence, Stream fs);
        bool RequestOutstanding { get; }
        IAriusCertificate InstallCertificate(LicenseEvidence evidence, Stream fs);
        void ClearStoredCertificate();
    }
}
