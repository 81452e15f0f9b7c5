/*
 * Keeps the license certificate as encrypted files in a folder given at construction.
 * StoreCertificate serializes an AriusCertificate to XML and writes it TripleDES-encrypted with
 * zero padding to AriusV2.cert. LoadCertificate reads that file back through LoadStream and, only
 * when it is absent, falls back to the legacy Arius.cert, which is decrypted with default padding,
 * read as a NovusCertificate and converted by MigrateOldCertificate. An empty marker file,
 * CertRequest.cert, records whether an offline certificate request is pending, and storing a
 * certificate removes it. EncryptStream and DecryptStream expose the same cipher, so callers can
 * produce request files and read certificate files this store can decode.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Security.Cryptography;
using System.Text;
using System.Xml;
using LicenseManager.NovusService;
using Solrotec.LicenseManager.Interface;
using CIS = Solrotec.LicenseManager.Interface;

namespace LicenseManager
{
    public class AppDataCertificateStore : ICertificateStorage
    {
        private readonly string configurationDir;
        /// <summary>
        /// The same key and IV are used by both providers, for the current file and the legacy one.
        /// </summary>
        private byte[] key = { 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24 };
        private byte[] iv = { 1, 2, 3, 4, 5, 6, 7, 8 };

        public AppDataCertificateStore(string configurationDir)
        {
            this.configurationDir = configurationDir;
        }

        public void StoreCertificate(IAriusCertificate cert)
        {
            // Only the concrete AriusCertificate can be stored, because writing relies on its
            // ToXml; any other IAriusCertificate implementation, or null, is rejected.
            AriusCertificate ariusCert = cert as AriusCertificate;
            if (ariusCert == null)
            {
                throw new ArgumentException("Certificate was not provided", "cert");
            }
            // The file is written through a zero-padding TripleDES encryptor, so the last 8-byte
            // block is filled with zero bytes; LoadStream has to trim those after decrypting.
            using (CryptoStream cs = new CryptoStream(File.OpenWrite(Path.Combine(configurationDir, "AriusV2.cert")),
                cryptoServiceProvider.CreateEncryptor(key, iv), CryptoStreamMode.Write))
            using (StreamWriter sw = new StreamWriter(cs, Encoding.UTF8))
            {
                string certData = ariusCert.ToXml();
                sw.Write(certData);
            }
            // A stored certificate answers any pending offline request, so the CertRequest.cert
            // marker is deleted.
            RequestOutstanding = false;
        }

        /// <summary>
        /// Used only for the legacy Arius.cert file; it keeps the provider's default padding,
        /// unlike the provider used for AriusV2.cert.
        /// </summary>
        private static readonly TripleDESCryptoServiceProvider novusCryptoServiceProvider =
            new TripleDESCryptoServiceProvider();

        /// <summary>
        /// Zero padding adds no length marker, so decrypted text can end in NUL characters after
        /// the XML; LoadStream cuts them off at the closing tag.
        /// </summary>
        private static readonly TripleDESCryptoServiceProvider cryptoServiceProvider =
            new TripleDESCryptoServiceProvider() { Padding = PaddingMode.Zeros }; 

        public IAriusCertificate LoadCertificate()
        {
            // The current-format file takes precedence; the legacy file is read only when
            // AriusV2.cert does not exist. A migrated legacy certificate is returned but not
            // written back here.
            return LoadAriusCertificate() ?? LoadNovusCertificate();
        }

        private IAriusCertificate LoadAriusCertificate()
        {
            string fileName = Path.Combine(configurationDir, "AriusV2.cert");
            if (!File.Exists(fileName))
            {
                return null;
            }
            using (FileStream fs = File.OpenRead(fileName))
            {
                return LoadStream(fs);
            }
        }

        private IAriusCertificate LoadNovusCertificate()
        {
            string fileName = Path.Combine(configurationDir, "Arius.cert");
            if (!File.Exists(fileName))
            {
                return null;
            }
            // Legacy files are decrypted with the default-padding provider and only the first line
            // is read, so the legacy XML is expected on a single line.
            using (CryptoStream cs = new CryptoStream(File.OpenRead(fileName),
                novusCryptoServiceProvider.CreateDecryptor(key, iv), CryptoStreamMode.Read))
            using (StreamReader sr = new StreamReader(cs, Encoding.UTF8))
            {
                var data = sr.ReadLine();
                using (var reader = XmlReader.Create(new StringReader(data)))
                {
                    var serializer = new System.Runtime.Serialization.DataContractSerializer(typeof (NovusCertificate));
                    try
                    {
                        var oldCertData = (NovusCertificate) serializer.ReadObject(reader);
                        // Only a failure to deserialize or migrate is turned into FormatException;
                        // decryption or read errors raised before this block pass through
                        // unchanged.
                        return MigrateOldCertificate(oldCertData);
                    }
                    catch (Exception ex)
                    {
                        throw new FormatException("Incorrect file format", ex);
                    }
                }
            }
        }


        public IAriusCertificate LoadStream(Stream fs)
        {
            // Disposing the CryptoStream also closes the stream passed in, so callers cannot reuse
            // it after this returns.
            using (CryptoStream cs = new CryptoStream(fs, cryptoServiceProvider.CreateDecryptor(key, iv), CryptoStreamMode.Read))
            using (StreamReader sr = new StreamReader(cs, Encoding.UTF8))
            {
                var content = sr.ReadToEnd();
                //---HACK WARNING ---
                // TripleDES CryptoStream writes data to the output stream in 8-byte (64-bit) blocks and zero-extends last block
                // we expect our XML document to be present in the file, make sure the entire root object fits into 8-byte multiply
                // remove all trailing data
                int idx = content.IndexOf(closingTag.Substring(0, closingTag.Length - 1)); // closing tag can be followed by nulls
                if (idx >= 0)
                {
                    content = content.Substring(0, idx + closingTag.Length);
                }
                using (XmlReader reader = XmlReader.Create(new StringReader(content)))
                {
                    try
                    {
                        return new AriusCertificate(
                            (AriusCertificateDataObject)AriusCertificateDataObject.Serializer.Deserialize(reader));
                    }
                    catch (Exception ex)
                    {
                        throw new FormatException("Incorrect file format", ex);
                    }
                }
            }
        }

        private AriusCertificate MigrateOldCertificate(NovusCertificate novusCert)
        {
            // Expiration is set to today's date, and a missing legacy grace period becomes 3 days.
            var data = new AriusCertificateDataObject
            {
                EmailAddress = novusCert.novusUser.userEmail,
                Expiration = DateTime.Today,
                GracePeriod = novusCert.authenticationGracePeriod ?? 3
            };

            var licenses = new List<LicenseEntry>();

            // Each legacy feature flag that is true becomes a named license entry carrying its own
            // expiry date; a null flag counts as false.
            if (novusCert.Deterministic ?? false)
            {
                licenses.Add(new LicenseEntry
                {
                    Name = "Deterministic", Expires = novusCert.DeterministicExpDate
                });
            }
            if (novusCert.HayneMLE ?? false)
            {
                licenses.Add(new LicenseEntry
                {
                    Name = "Hayne", Expires = novusCert.HayneMLEExpDate
                });
            }
            if (novusCert.Mack ?? false)
            {
                licenses.Add(new LicenseEntry
                {
                    Name = "Mack", Expires = novusCert.MackExpDate
                });
            }
            if (novusCert.OdpBootstrap ?? false)
            {
                licenses.Add(new LicenseEntry
                {
                    Name = "ODP", Expires = novusCert.OdpBootstrapExpDate
                });
            }
            // A SimServer entry is added for every migrated certificate, with no expiry, carrying
            // the legacy user's site name as its parameter.
            licenses.Add(new LicenseEntry
                {
                    Name = "SimServer", Parameter = novusCert.novusUser.RVMSiteName
                });
            data.Licenses = licenses.ToArray();

            return new AriusCertificate(data);
        }

        /// <summary>
        /// Returns a write-mode CryptoStream over the caller's stream; the final padded block is
        /// written only when it is flushed or disposed, and disposing it also closes the wrapped
        /// stream.
        /// </summary>
        public Stream EncryptStream(Stream stream)
        {
            return new CryptoStream(stream, cryptoServiceProvider.CreateEncryptor(key, iv), CryptoStreamMode.Write);
        }

        public Stream DecryptStream(Stream stream)
        {
            return new CryptoStream(stream, cryptoServiceProvider.CreateDecryptor(key, iv), CryptoStreamMode.Read);
        }

        public void ClearCertificate()
        {
            try
            {
                // Only the current-format file is removed; a legacy Arius.cert, if present, would
                // still be found by LoadCertificate afterwards.
                File.Delete(Path.Combine(configurationDir, "AriusV2.cert"));
            }
            catch (IOException ex)
            {
                Logger.Log("Cannot clear certificate: " + ex.Message);
            }
        }

        /// <summary>
        /// The pending-request flag is just whether the marker file exists; file errors are logged
        /// and read as false on get, or ignored on set.
        /// </summary>
        public bool RequestOutstanding
        {
            get
            {
                try
                {
                    return File.Exists(Path.Combine(configurationDir, "CertRequest.cert"));
                }
                catch (IOException ex)
                {
                    Logger.Log("Error accessing certificate storage folder: " + ex.Message);
                    return false;
                }
            }
            set
            {
                try
                {
                    string requestPath = Path.Combine(configurationDir, "CertRequest.cert");
                    if (value)
                    {
                        File.Create(requestPath).Close();
                    }
                    else
                    {
                        File.Delete(requestPath);
                    }
                }
                catch (IOException ex)
                {
                    Logger.Log("Error accessing certificate storage folder: " + ex.Message);
                }
            }
        }

        /// <summary>
        /// Used by LoadStream to find where the certificate XML ends in decrypted, zero-padded
        /// text.
        /// </summary>
        private static readonly string closingTag = "</AriusCertificate>";
    }
}
