/*
 * Builds one shared channel factory for the license service contract when the class is first used,
 * and creates a new channel from it for each address requested. The binding is basic HTTP with
 * transport security and no client credentials, and it uses the same XML namespace as the service
 * messages.
 */
using System;
using System.ServiceModel;
using System.ServiceModel.Description;
using CIS = Solrotec.LicenseManager.Interface;

namespace LicenseManager.Service
{
    public class LicensingServiceConnectionProvider
    {
        private static ChannelFactory<CIS.ILicenseService> _factory;

        static LicensingServiceConnectionProvider()
        {
            // Transport security mode needs an HTTPS address; no client certificate or credentials
            // are sent.
            var binding = new BasicHttpBinding
            {
                Security = new BasicHttpSecurity
                {
                    Mode = BasicHttpSecurityMode.Transport,
                    Transport = new HttpTransportSecurity
                    {
                        ClientCredentialType = HttpClientCredentialType.None
                    }
                },
                Namespace = "http://solrotec.com/Arius",
                Name = "LicenseService"
            };
            var contractDescription = new ContractDescription("LicenseService", "http://solrotec.com/Arius");
            contractDescription.ContractType = typeof(CIS.ILicenseService);
            contractDescription.SessionMode = SessionMode.Allowed;
            _factory = new ChannelFactory<CIS.ILicenseService>(binding);
        }

        /// <summary>
        /// Generates a license service channel at the specified address.
        /// </summary>
        /// <param name="addr">Service address.</param>
        /// <returns><seealso cref="CIS.ILicenseService"/> channel</returns>
        public static CIS.ILicenseService GetService(string addr)
        {
            // A new channel is created on every call; the factory and binding are shared by all of
            // them.
            var endpoint = new EndpointAddress(new Uri(addr, UriKind.RelativeOrAbsolute));
            return _factory.CreateChannel(endpoint);
        }
    }
}
