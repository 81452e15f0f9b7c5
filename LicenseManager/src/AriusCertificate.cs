/*
 * Wraps a certificate data object and answers license queries against it. The constructor indexes
 * the license entries by name, case-insensitively, and records the local time, and every
 * IsLicensed and GetValue call compares entry expiry dates against that time. Whole-certificate
 * expiry and the grace period are computed separately from UTC now. IsValid and Validate both
 * compare the current computer id with the one stored in the certificate; IsValid returns the
 * result, while Validate throws.
 */
using System;
using System.Collections.Generic;
using CIS = Solrotec.LicenseManager.Interface;

namespace LicenseManager
{
    public class AriusCertificate : IAriusCertificate
    {
        private CIS.AriusCertificateDataObject _data;
        private Dictionary<string, CIS.LicenseEntry> _licenses;
        /// <summary>
        /// Set once per instance from local time, so license entries that expire after construction
        /// still count as valid for the object's lifetime.
        /// </summary>
        private DateTime _validationDate = DateTime.Now;

        public AriusCertificate(CIS.AriusCertificateDataObject data)
        {
            // A null data object is replaced by an empty one, so later property reads never touch
            // a null reference.
            _data = data ?? new CIS.AriusCertificateDataObject();
            // Names are matched ignoring case; when two entries share a name, the later one
            // overwrites the earlier.
            _licenses = new Dictionary<string, CIS.LicenseEntry>(StringComparer.InvariantCultureIgnoreCase);

            if (_data.Licenses != null)
            {
                foreach(var entry in _data.Licenses)
                {
                    _licenses[entry.Name] = entry;
                }
            }
        }

        #region IAriusCertificate Members

        public string Email
        {
            get { return _data.EmailAddress; }
        }

        public DateTime Expiration
        {
            get { return _data.Expiration; }
        }

        public int GracePeriod
        {
            get { return _data.GracePeriod; }
        }

        public bool IsLicensed(string context)
        {
            CIS.LicenseEntry entry;
            if (!_licenses.TryGetValue(context, out entry))
                return false;
            // An entry whose expiry equals the validation time counts as expired; an entry with no
            // expiry is licensed indefinitely.
            if (entry.Expires != null)
                return entry.Expires.Value > _validationDate;
            return true;
        }

        public string GetValue(string context)
        {
            CIS.LicenseEntry entry;           

            if (!_licenses.TryGetValue(context, out entry))
                return null;
            // A missing or expired entry yields null, the same result as an entry that has no
            // parameter.
            if (entry.Expires != null)
            {
                if(entry.Expires.Value <= _validationDate)
                    return null;                   
            }            
            return entry.Parameter;
        }

        #endregion

        #region ICertificate Members

        public string ToXml()
        {
            return CIS.XmlHelper.ToXml(_data, CIS.AriusCertificateDataObject.Serializer);
        }

        public bool IsValid()
        {
            return CIS.ComputerIdMatcher.Validate(GetCurrentComputerId().GetData(), _data.ComputerId);
        }

        public static CIS.ComputerId GetCurrentComputerId()
        {
            return new CIS.ComputerId();
        }

        #endregion

        public bool IsExpired()
        {
            return DateTime.UtcNow > Expiration;
        }

        public int GraceLeft()
        {
            DateTime now = DateTime.UtcNow;
            // Before expiration the grace left is reported as Int32.MaxValue, so callers comparing
            // against zero treat it as unlimited.
            if (now < Expiration)
            {
                return Int32.MaxValue;
            }
            double timeout = (now - Expiration).TotalDays;
            // Example: a 3-day grace period and expiry 1.4 days ago give 3 - 1.4 = 1.6, rounded to
            // 2; 4 days ago gives -1, which GetCertificate treats as out of grace. Midpoints round
            // to even.
            return (int)Math.Round(GracePeriod - timeout);
        }

        public void Validate()
        {
            if (!CIS.ComputerIdMatcher.Validate(GetCurrentComputerId().GetData(), _data.ComputerId))
            {
                throw new Exception("Certificate is not valid for this PC");
            }
        }
    }
}
