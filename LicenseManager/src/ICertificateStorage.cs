/*
 * Persistence contract for a single current certificate: store, load and clear it, parse one from
 * a stream, wrap streams in the store's encryption, and keep a pending-request flag.
 */
using System.IO;

namespace LicenseManager
{
    public interface ICertificateStorage
    {
        void StoreCertificate(IAriusCertificate cert);
        IAriusCertificate LoadCertificate();
        IAriusCertificate LoadStream(Stream fs);
        Stream EncryptStream(Stream stream);
        Stream DecryptStream(Stream stream);
        void ClearCertificate();
        bool RequestOutstanding { get; set; }
    }
}
