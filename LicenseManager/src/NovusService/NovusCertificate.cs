/*
 * DataContract shapes of the older certificate format, read with DataContractSerializer. The
 * namespace and member names, including the lower-case ones, must stay exactly as written, because
 * the serializer takes the XML element names from them.
 */
using System;
using System.Runtime.Serialization;

namespace LicenseManager.NovusService
{
    /// <summary>
    /// The certificate of the previous licensing service, read from Arius.cert and migrated by the store.
    /// </summary>
    [DataContract(Namespace = "http://solrotec.com/Novus")]
    public class NovusCertificate
    {
        [DataMember] public NovusUser novusUser { get; set; }
        /// <summary>
        /// The migration test expects this value to become the migrated certificate's GracePeriod.
        /// </summary>
        [DataMember] public int? authenticationGracePeriod { get; set; }
        /// <summary>
        /// Each feature is a nullable flag paired with a nullable expiry date; the migration test
        /// expects a true flag with a future date to come out licensed and a false flag to come out
        /// unlicensed.
        /// </summary>
        [DataMember] public bool? Deterministic { get; set; }
        [DataMember] public DateTime? DeterministicExpDate { get; set; }
        [DataMember] public bool? HayneMLE { get; set; }
        [DataMember] public DateTime? HayneMLEExpDate { get; set; }
        [DataMember] public bool? Mack { get; set; }
        [DataMember] public DateTime? MackExpDate { get; set; }
        [DataMember] public bool? OdpBootstrap { get; set; }
        [DataMember] public DateTime? OdpBootstrapExpDate { get; set; }
    }

    [DataContract(Namespace = "http://solrotec.com/Novus")]
    public class NovusUser
    {
        [DataMember] public string userEmail { get; set; }
        /// <summary>
        /// The migration test expects this site name to be returned by GetValue("SimServer").
        /// </summary>
        [DataMember] public string RVMSiteName { get; set; }
    }
}
