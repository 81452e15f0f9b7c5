/*
 * Integration tests of LicenseManagerImpl over a real AppDataCertificateStore, using a fresh temp
 * directory for each test, since xUnit builds one instance per test and Dispose removes the
 * directory. They pin down how GetCertificate chooses between the stored certificate, the
 * interaction callback and failure, how installing a file checks the machine and the expiry, how
 * an offline request is written, and how an old-format certificate is migrated. Server calls
 * cannot succeed here, which is what lets the renewal and fetch failure paths be observed.
 */
using System;
using System.IO;
using System.Runtime.Serialization;
using System.Security.Cryptography;
using System.ServiceModel;
using System.Text;
using LicenseManager.NovusService;
using Xunit;

namespace LicenseManager.Tests
{
    public class LicenseManagerTests : IDisposable
    {
        private const string Url = "https://127.0.0.1:1/"; // closed port: every call is refused
        private readonly string dir = Certs.NewDir();
        private readonly AppDataCertificateStore store;
        private readonly LicenseManagerImpl lm;
        /// <summary>
        /// The file name the store is expected to write; tests check whether it exists to tell if a
        /// certificate was stored or cleared.
        /// </summary>
        private string CertFile => Path.Combine(dir, "AriusV2.cert");

        public LicenseManagerTests()
        {
            store = new AppDataCertificateStore(dir);
            lm = new LicenseManagerImpl(store, Url);
        }

        public void Dispose() => Directory.Delete(dir, true);

        /// <summary>
        /// Writes straight through the store, bypassing the manager's checks, so tests can set up
        /// expired or foreign certificates.
        /// </summary>
        private void Store(double expiresInDays, int grace = 3, bool thisMachine = true) =>
            store.StoreCertificate(new AriusCertificate(Certs.Data(expiresInDays, grace, thisMachine)));

        [Fact]
        public void FetchFromServer_Refused_ThrowsCommunicationException()
        {
            Assert.ThrowsAny<CommunicationException>(() => lm.FetchFromServer(LicenseEvidence.FromEmail("a@b.c")));
            // A failed fetch must leave nothing stored.
            Assert.False(File.Exists(CertFile));
        }

        [Fact]
        public void GetCertificate_ValidStored_ReturnedWithoutInteraction()
        {
            Store(10);
            // The callback throws, so the test fails if a valid local certificate still leads to
            // interaction.
            var cert = lm.GetCertificate((m, c) => throw new InvalidOperationException("interaction"), false);
            Assert.Equal("user@example.com", cert.Email);
        }

        [Theory]
        [InlineData(true, true)]   // forced
        [InlineData(false, false)] // issued for another machine
        public void GetCertificate_ForcedOrOtherMachine_InteractionGetsStoredCert(bool force, bool thisMachine)
        {
            Store(10, 3, thisMachine);
            IAriusCertificate seen = null;
            // Both cases must reach the callback with the stored certificate, not null, as its
            // second argument.
            lm.GetCertificate((m, c) => seen = c, force);
            Assert.Equal("user@example.com", seen?.Email);
        }

        [Fact]
        public void GetCertificate_ExpiredWithinGrace_RenewalFailsAndCertKept()
        {
            // Expired one day ago with five grace days leaves 5 - 1 = 4 days of grace, so renewal
            // is attempted and fails, yet the old certificate is returned and kept on disk; the
            // throwing callback shows that no interaction happened.
            Store(-1, 5);
            var cert = lm.GetCertificate((m, c) => throw new InvalidOperationException("interaction"), false);
            Assert.Equal("user@example.com", cert.Email);
            Assert.True(File.Exists(CertFile));
        }

        [Fact]
        public void GetCertificate_ExpiredPastGrace_ThrowsAndClears()
        {
            // Expired ten days ago with three grace days gives 3 - 10 = -7, so GetCertificate
            // throws LicenseException and removes the stored file, even though the callback would
            // have returned the certificate.
            Store(-10, 3);
            Assert.Throws<LicenseException>(() => lm.GetCertificate((m, c) => c, false));
            Assert.False(File.Exists(CertFile));
        }

        [Fact]
        public void GetCertificate_CorruptStore_InteractionGetsNull()
        {
            // These bytes are not a valid certificate: loading must not throw, but should yield
            // null, which the callback then receives.
            File.WriteAllBytes(CertFile, Encoding.ASCII.GetBytes("garbage!garbage!"));
            var called = false;
            var cert = lm.GetCertificate((m, c) => { called = true; return c; }, false);
            Assert.True(called);
            Assert.Null(cert);
        }

        [Fact]
        public void LicensedEmail_ReadFromStore_NullWhenNone()
        {
            // A new store instance on the same directory shows the email is read from disk; with
            // no file present, LoadCertificate gives null.
            Assert.Null(new AppDataCertificateStore(dir).LoadCertificate()?.Email);
            Store(10);
            Assert.Equal("user@example.com", new AppDataCertificateStore(dir).LoadCertificate()?.Email);
        }

        [Fact]
        public void InstallCertificate_Valid_StoredAndReturned()
        {
            // Certs.File encrypts with this same store, so the manager can decrypt what it is
            // given.
            var cert = lm.InstallCertificate(LicenseEvidence.FromFile("x.cert"), Certs.File(store, Certs.Data(10)));
            Assert.Equal("user@example.com", cert.Email);
            Assert.Equal("user@example.com", store.LoadCertificate().Email);
        }

        [Fact]
        public void InstallCertificate_OtherMachine_Rejected()
        {
            // A certificate issued for another machine is refused and nothing is written.
            Assert.Throws<LicenseException>(() => lm.InstallCertificate(LicenseEvidence.FromFile("x.cert"),
                Certs.File(store, Certs.Data(10, 3, false))));
            Assert.False(File.Exists(CertFile));
        }

        [Fact]
        public void InstallCertificate_Expired_Rejected()
        {
            // A certificate that has already expired is refused on install, even with three grace
            // days, unlike a stored one in GetCertificate_ExpiredWithinGrace.
            Assert.Throws<LicenseException>(() => lm.InstallCertificate(LicenseEvidence.FromFile("x.cert"),
                Certs.File(store, Certs.Data(-1))));
            Assert.False(File.Exists(CertFile));
        }

        [Fact]
        public void SaveRequest_WritesEncryptedRequest_OutstandingUntilCertStored()
        {
            var ms = new MemoryStream();
            lm.SaveRequest(LicenseEvidence.FromEmail("req@example.com"), ms);
            string xml;
            // The request is read back as UTF-16 (Encoding.Unicode), unlike the UTF-8 certificate
            // data from Certs.File; decoding it with the wrong encoding would miss the email.
            using (var r = new StreamReader(store.DecryptStream(new MemoryStream(ms.ToArray())), Encoding.Unicode))
                xml = r.ReadToEnd();
            Assert.Contains("<Email>req@example.com</Email>", xml);
            // RequestOutstanding stays true after saving and is expected to clear once a
            // certificate is stored.
            Assert.True(lm.RequestOutstanding);
            Store(10);
            Assert.False(lm.RequestOutstanding);
        }

        [Fact]
        public void LoadCertificate_MigratesOldCertificate()
        {
            var old = new NovusCertificate
            {
                novusUser = new NovusUser { userEmail = "old@example.com", RVMSiteName = "Site1" },
                authenticationGracePeriod = 7,
                Mack = true,
                MackExpDate = DateTime.Now.AddDays(30),
                Deterministic = false
            };
            var xml = new MemoryStream();
            new DataContractSerializer(typeof(NovusCertificate)).WriteObject(xml, old);
            // Writes the old format by hand: DataContract XML encrypted with TripleDES under a
            // fixed test key, with an IV copied from the key's first eight bytes, into the old
            // file name; the store is expected to decrypt it with the same values.
            var des = new TripleDESCryptoServiceProvider();
            var key = new byte[24];
            var iv = new byte[8];
            for (var i = 0; i < 24; i++) key[i] = (byte)(i + 1);
            Array.Copy(key, iv, 8);
            using (var cs = new CryptoStream(File.Create(Path.Combine(dir, "Arius.cert")),
                des.CreateEncryptor(key, iv), CryptoStreamMode.Write))
            using (var w = new StreamWriter(cs, Encoding.UTF8))
                w.WriteLine(Encoding.UTF8.GetString(xml.ToArray()));

            // With no AriusV2.cert present, loading is expected to read the old file and map the
            // email, the grace period, the feature flags and the site name.
            var cert = store.LoadCertificate();
            Assert.Equal("old@example.com", cert.Email);
            Assert.Equal(7, cert.GracePeriod);
            Assert.True(cert.IsLicensed("Mack"));
            Assert.False(cert.IsLicensed("Deterministic"));
            Assert.Equal("Site1", cert.GetValue("SimServer"));
        }

        [Fact]
        public void ClearStoredCertificate_RemovesIt()
        {
            Store(10);
            lm.ClearStoredCertificate();
            Assert.Null(store.LoadCertificate());
        }

        [Fact]
        public void Factory_FileStoreUsesDir_LicenseManagerCreated()
        {
            // CreateFileStore must use the same AriusV2.cert name in the given directory;
            // CreateLicenseManager gets a real per-user path, and only its construction is
            // checked.
            var fileStore = Factory.CreateFileStore(dir);
            fileStore.StoreCertificate(new AriusCertificate(Certs.Data(10)));
            Assert.True(File.Exists(CertFile));
            Assert.Equal("user@example.com", fileStore.LoadCertificate().Email);
            Assert.NotNull(Factory.CreateLicenseManager("LmTests"));
        }
    }
}
