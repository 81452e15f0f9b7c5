// Stand-in for Solrotec.LicenseManager.Interface, the licence service's contract library, which
// can't be had: the data contracts, the XML helper, this machine's id and its match, and the
// WCF service contract that the licence client calls. Written from its callers in LicenseManager.
using System;
using System.IO;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Xml;
using System.Xml.Linq;
using System.Xml.Serialization;

namespace Solrotec.LicenseManager.Interface
{
    [XmlRoot("AriusCertificate", Namespace = XmlHelper.Namespace)]
    public class AriusCertificateDataObject
    {
        public static readonly XmlSerializer Serializer = new XmlSerializer(typeof(AriusCertificateDataObject));

        public string EmailAddress { get; set; }
        public DateTime Expiration { get; set; }
        public int GracePeriod { get; set; }
        public string ComputerId { get; set; }
        public LicenseEntry[] Licenses { get; set; }
    }

    public class LicenseEntry
    {
        public string Name { get; set; }
        public DateTime? Expires { get; set; }
        public string Parameter { get; set; }
    }

    [DataContract(Namespace = XmlHelper.Namespace)]
    [XmlRoot(Namespace = XmlHelper.Namespace)]
    public class LicenseRequest
    {
        public static readonly XmlSerializer Serializer = new XmlSerializer(typeof(LicenseRequest));

        [DataMember] public string ComputerId { get; set; }
        [DataMember] public string Email { get; set; }
        [DataMember] public string AriusVersion { get; set; }
    }

    [DataContract(Namespace = XmlHelper.Namespace)]
    public class LicenseReply
    {
        [DataMember] public string Certificate { get; set; }
    }

    [ServiceContract(Name = "LicenseService", Namespace = XmlHelper.Namespace)]
    public interface ILicenseService
    {
        [OperationContract]
        LicenseReply Authorize(LicenseRequest request);
    }

    public static class XmlHelper
    {
        public const string Namespace = "http://solrotec.com/Arius";

        public static string ToXml(object data, XmlSerializer serializer)
        {
            var text = new StringWriter();
            using (var writer = XmlWriter.Create(text, new XmlWriterSettings { OmitXmlDeclaration = true }))
            {
                serializer.Serialize(writer, data);
            }
            return text.ToString();
        }
    }

    /// <summary>Describes the machine this runs on.</summary>
    public class ComputerId
    {
        public string GetData()
        {
            return string.Join(";", Environment.MachineName, Environment.UserDomainName,
                Environment.ProcessorCount, Environment.OSVersion.Platform);
        }

        public string ToXml()
        {
            return new XElement(XName.Get("ComputerId", XmlHelper.Namespace), GetData()).ToString(SaveOptions.DisableFormatting);
        }
    }

    public static class ComputerIdMatcher
    {
        /// <summary>True only when the id a certificate was issued for describes the machine whose data is given.</summary>
        public static bool Validate(string computerData, string certificateComputerId)
        {
            if (string.IsNullOrEmpty(certificateComputerId))
                return false;
            try
            {
                return XElement.Parse(certificateComputerId).Value == computerData;
            }
            catch (XmlException)
            {
                return false;
            }
        }
    }
}
