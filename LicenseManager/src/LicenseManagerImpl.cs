/*
 * Coordinates obtaining, checking and refreshing the certificate through an ICertificateStorage
 * and a remote license service. GetCertificate loads the stored certificate and either hands
 * control to the caller's interaction callback, returns it unchanged, or refreshes it from the
 * server when it has expired, relying on the grace period if the server cannot be reached.
 * FetchFromServer sends the email, computer id and version, validates the returned certificate
 * against this machine and stores it, and it turns service faults into LicenseException and
 * transport failures into CommunicationException. That split decides whether GetCertificate clears
 * the stored certificate or keeps it during grace. LoadFile, InstallCertificate and SaveRequest
 * cover the offline path through encrypted files.
 */
using System;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Text;
using System.IO;
using System.Xml.Serialization;
using LicenseManager.Service;
using Solrotec.LicenseManager.Interface;
using CIS = Solrotec.LicenseManager.Interface;

namespace LicenseManager
{
    /// <summary>
    /// Supplies means to control and examine licensing state
    /// </summary>
    public class LicenseManagerImpl : ILicenseManager
    {
        /// <summary>
        /// Reads the certificate XML returned by the service, whose default namespace must match
        /// the one given here.
        /// </summary>
        private static readonly XmlSerializer _serializer = new XmlSerializer(typeof(CIS.AriusCertificateDataObject), "http://solrotec.com/Arius");
        private readonly ICertificateStorage _certificateStorage;
        private readonly string _serviceUrl;
        public const string ARPLA = "Arius requires periodic license authentication.  The system will authenticate automatically if you have an Internet connection.  ";
        public const string EMAIL = "support@licensing.example";
        private const string _ARPLA_ETC = "Arius requires periodic license authentication.  The system will authenticate automatically if you have an Internet connection.  \r\n\r\nPlease establish a network connection and restart Arius.";
        private const string _OIUNH = "or if you need help";
        private const string _PCTS = ", please contact Technical Support at ";
        private const string _SUPPORT = "support@licensing.example or +1 (800) 555-0100. ";
        private const string _TCFNV4TD = "The certificate file is not valid for this device.  \r\n\r\n";
        private const string _IUFYRTMIE = "If you feel you received this message in error, ";

        public enum ErrorMessages
        {
            NotLicensed,
            Expired,
            OverLimit
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="LicenseManagerImpl"/> class.
        /// </summary>
        /// <param name="certStore">The certificate store.</param>
        public LicenseManagerImpl(ICertificateStorage certStore, string serviceUrl)
        {
            // Initialized to empty so an unset version is sent as an empty string rather than
            // null.
            AriusVersion = string.Empty;

            if (certStore == null)
            {
                throw new ArgumentNullException("certStore");
            }
            _certificateStorage = certStore;
            // An empty or null URL selects the built-in production endpoint.
            _serviceUrl = string.IsNullOrEmpty(serviceUrl) ? "https://licensing.example/AriusCertificateAdmin/LicenseService" : serviceUrl;
        }
        #region ILicenseManager Members

        /// <summary>
        /// Gets or sets Arius version that will be transmitted to server
        /// </summary>
        public string AriusVersion { get; set; }

        /// <summary>
        /// Returns a certificate object that grants permission to use a licensed feature.
        /// </summary>
        /// <param name="interaction">UI implementation used when a new certificate needs to be acquired.</param>
        /// <param name="force">Displays the UI even if the existing certificate is valid.</param>
        /// <returns>Certificate object or null if license has not been issued</returns>
        public IAriusCertificate GetCertificate(Func<ILicenseManager, IAriusCertificate, IAriusCertificate> interaction, bool force)
        {
            GetComputerId();
            // Get the current certificate
            IAriusCertificate cert = LoadCertificate();

            // Any failure to load is already turned into null by LoadCertificate, so a corrupt
            // file also lands here.
            if (cert == null)
            {
                // There's no cert at all
                return interaction(this, null);
            }

            // Forcing, or a certificate bound to another machine, goes to the callback before
            // expiry is checked, and whatever the callback returns, including null, is the result.
            if (force || !cert.IsValid())
            {
                // Executed when the cert is not tied to the computer, ignore all other scenarios
                return interaction(this, cert);
            }

            // An expired certificate is refreshed from the server using the email stored in it; on
            // success the new certificate replaces the old one.
            if (cert.IsExpired())
            {
                try
                {
                    var newCert = FetchFromServer(LicenseEvidence.FromEmail(cert.Email));
                    _certificateStorage.StoreCertificate(newCert);
                    return newCert;
                }
                catch (CommunicationException ex)
                {
                    // A communication failure with grace left of zero or more falls through and
                    // returns the expired certificate. Below zero, the certificate is cleared and
                    // the user is told to reconnect.
                    if (cert.GraceLeft() < 0)
                    {
                        // We were not able to reach the licensing server and not witin the grace period
                        // Clear the expired cert since the user can't use it anyways
                        _certificateStorage.ClearCertificate();
                        throw new LicenseException(_ARPLA_ETC, ex);
                    }
                }
                catch (LicenseException)
                {
                    // Server did not provide the updated license, clear the certificate
                    _certificateStorage.ClearCertificate();
                    throw;
                }
            }

            return cert;
        }

        private static LicenseException NotLicensed(FaultException ex)
        {
            return new LicenseException("You may have entered an incorrect address or an address that is not yet licensed. " 
                +"\r\n\r\nIf you believe this address should have a license for Arius, please check the spelling and re-enter it. " 
                + "\r\n\r\nIf you would like a license to use Arius, please "
                + "contact Technical Support at "
                + "support@licensing.example or +1 (800) 555-0100. ", ex);
        }

        private static LicenseException Expired(FaultException ex)
        {
            return new LicenseException("The email you entered no longer has a valid license. \r\n\r\nIf you feel you received this message in error, or if you need help, please "
                + "contact Technical Support at "
                + "support@licensing.example or +1 (800) 555-0100. ", ex);
        }

        private static LicenseException OverLimit(FaultException ex)
        {
            return new LicenseException("The email you entered have reached the maximum number of registered devices. " +
                                        "\r\n\r\nIf you feel you received this message in error, or if you need help, please "
                                        + "contact Technical Support at "
                                        + "support@licensing.example or +1 (800) 555-0100. ", ex);
        }

        private IAriusCertificate LoadCertificate()
        {
            try
            {
                // Any exception, including FormatException from a damaged file, is logged and
                // reported as no certificate.
                return _certificateStorage.LoadCertificate();
            }
            catch (Exception ex)
            {
                Logger.Log("Cannot load exiting certificate: " + ex.Message);
                return null;
            }
        }

        public IAriusCertificate LoadFile(string fileName)
        {
            using (var stream = File.OpenRead(fileName))
            {
                var cert = _certificateStorage.LoadStream(stream);
                if (!cert.IsValid())
                    throw new LicenseException("The certificate file is not valid for this device.  "
                        + "\r\n\r\nIf you feel you received this message in error, or if you need help, please " 
                        + "contact Technical Support at "
                        + "support@licensing.example or +1 (800) 555-0100. ", null);
                // Expired files are rejected with the same message the server uses for expired
                // licenses.
                if (cert.IsExpired()) // assume only Arius certificate files will be handled here
                    throw Expired(null);

                // Only a certificate that matches this machine and is unexpired reaches storage.
                _certificateStorage.StoreCertificate(cert);
                return cert;
            }
        }

        public IAriusCertificate FetchFromServer(LicenseEvidence evidence)
        {
            try
            { 
                var service = GetServerConnection();
                var request = new LicenseRequest();
                // Fill in the required data from the request
                request.ComputerId = GetComputerId();
                request.Email = evidence.EmailAddress;
                request.AriusVersion = AriusVersion;

                // The reply's Certificate string holds certificate XML that is deserialized
                // directly.
                using (var strin = new StringReader(service.Authorize(request).Certificate))
                {
                    // Validate throws a plain Exception on a computer id mismatch; the general
                    // catch below turns it into CommunicationException, so GetCertificate handles
                    // it like an unreachable server.
                    var cert = new AriusCertificate((AriusCertificateDataObject)_serializer.Deserialize(strin));
                    // Check for license match 
                    cert.Validate();

                    _certificateStorage.StoreCertificate(cert);
                    return cert;
                }
            }
            catch (FaultException ex)
            {
                // Fault code names map to specific user messages; any other fault becomes a
                // generic LicenseException.
                if (ex.Code.Name == "Expired")
                    throw Expired(ex);
                if (ex.Code.Name == "NotLicensed")
                    throw NotLicensed(ex);
                if (ex.Code.Name == "OverLimit")
                    throw OverLimit(ex);
                throw new LicenseException("Unexpected server error: " + ex.Message, ex);
            }
            catch (TimeoutException ex)
            {
                throw new CommunicationException("Attempt to contact the license server has timed out.", ex);
            }
            catch (CommunicationException)
            {
                throw;
            }
            catch (Exception ex)
            {
                // Every other failure, including deserialization errors, is reported as
                // CommunicationException so callers can apply the grace period.
                throw new CommunicationException("Cannot obtain a license from the license server: " + ex.Message, ex);
            }
        }

        public void SaveRequest(LicenseEvidence evidence, Stream fs)
        {
            LicenseRequest request = new LicenseRequest
            {
                ComputerId = GetComputerId(),
                Email = evidence.EmailAddress
            };
            // The request XML is written as UTF-16 through the store's cipher. Disposing the
            // writer flushes the final encrypted block and closes the caller's stream.
            using (StreamWriter writer = new StreamWriter(_certificateStorage.EncryptStream(fs), Encoding.Unicode))
                writer.Write(XmlHelper.ToXml(request, LicenseRequest.Serializer));
            // Marks a pending request; the next StoreCertificate clears this flag.
            _certificateStorage.RequestOutstanding = true;
        }

        private string GetComputerId()
        {
            return AriusCertificate.GetCurrentComputerId().ToXml();
        }

        private ILicenseService GetServerConnection()
        {
            return LicensingServiceConnectionProvider.GetService(_serviceUrl);
        }

        public bool RequestOutstanding
        {
            get { return _certificateStorage.RequestOutstanding; }
        }


        /// <summary>
        /// Performs the same checks and storing as LoadFile, but reads from a stream the caller
        /// supplies; the evidence is not consulted.
        /// </summary>
        public IAriusCertificate InstallCertificate(LicenseEvidence evidence, Stream fs)
        {
            var cert = _certificateStorage.LoadStream(fs);
            if (!cert.IsValid())
                throw new LicenseException("The certificate file is not valid for this device.  "
                    + "\r\n\r\nIf you feel you received this message in error, or if you need help, please " 
                    + "contact Technical Support at "
                    + "support@licensing.example or +1 (800) 555-0100. ", null);
            if (cert.IsExpired())
                throw Expired(null);

            _certificateStorage.StoreCertificate(cert);
            return cert;
        }

        public void ClearStoredCertificate()
        {
            _certificateStorage.ClearCertificate();
        }

        #endregion
    }
}
