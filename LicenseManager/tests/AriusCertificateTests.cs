/*
 * Unit tests of AriusCertificate built from in-memory data through Certs.Data, covering licence
 * lookup by name, expiry and grace arithmetic, machine binding and the input checks of
 * LicenseEvidence. Most tests share one certificate that expires in ten days, has three grace days
 * and is bound to this machine, so its licence entries must keep matching the assertions.
 */
using System;
using Solrotec.LicenseManager.Interface;
using Xunit;

namespace LicenseManager.Tests
{
    public class AriusCertificateTests
    {
        /// <summary>
        /// Mack has no expiry, Hayne expires tomorrow and ODP expired yesterday; the tests expect a
        /// missing Expires to mean no limit and a past one to switch the entry off.
        /// </summary>
        private static readonly AriusCertificate Cert = new AriusCertificate(Certs.Data(10, 3, true,
            new LicenseEntry { Name = "Mack", Parameter = "p1" },
            new LicenseEntry { Name = "Hayne", Expires = DateTime.Now.AddDays(1), Parameter = "p2" },
            new LicenseEntry { Name = "ODP", Expires = DateTime.Now.AddDays(-1), Parameter = "p3" }));

        [Fact]
        public void Licence_PresentCaseInsensitive_WithParameter()
        {
            // The name lookup is expected to ignore case in both IsLicensed and GetValue.
            Assert.True(Cert.IsLicensed("mack"));
            Assert.Equal("p1", Cert.GetValue("MACK"));
            Assert.True(Cert.IsLicensed("Hayne"));
            Assert.Equal("p2", Cert.GetValue("Hayne"));
        }

        [Fact]
        public void Licence_AbsentOrExpired_NotLicensedAndNoValue()
        {
            Assert.False(Cert.IsLicensed("Deterministic"));
            Assert.Null(Cert.GetValue("Deterministic"));
            Assert.False(Cert.IsLicensed("ODP"));
            Assert.Null(Cert.GetValue("ODP"));
        }

        [Fact]
        public void BeforeExpiry_NotExpired_GraceUnlimited()
        {
            Assert.False(Cert.IsExpired());
            // Before expiry, GraceLeft reports int.MaxValue rather than the configured grace days.
            Assert.Equal(int.MaxValue, Cert.GraceLeft());
        }

        [Fact]
        public void AfterExpiry_Expired_GraceIsRoundedRemainingDays()
        {
            var cert = new AriusCertificate(Certs.Data(-1.3, 5));
            Assert.True(cert.IsExpired());
            Assert.Equal(4, cert.GraceLeft()); // 5 - 1.3 = 3.7
            // Expired eight days ago with three grace days gives 3 - 8 = -5, so GraceLeft goes
            // negative instead of stopping at zero.
            Assert.Equal(-5, new AriusCertificate(Certs.Data(-8, 3)).GraceLeft());
        }

        [Fact]
        public void Validity_DependsOnMachine()
        {
            Assert.True(Cert.IsValid());
            // Only the ComputerId differs from the shared certificate, so IsValid is expected to
            // depend on the machine match alone.
            Assert.False(new AriusCertificate(Certs.Data(10, 3, false)).IsValid());
        }

        [Fact]
        public void Evidence_RejectsEmptyOrWhitespace()
        {
            // Both factory methods reject empty and whitespace-only input with ArgumentException.
            Assert.Throws<ArgumentException>(() => LicenseEvidence.FromEmail(""));
            Assert.Throws<ArgumentException>(() => LicenseEvidence.FromEmail(" \t"));
            Assert.Throws<ArgumentException>(() => LicenseEvidence.FromFile(""));
            Assert.Throws<ArgumentException>(() => LicenseEvidence.FromFile("  "));
        }
    }
}
