using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.Security;
using System.IO;
using System.Security.Cryptography;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    internal static partial class KsefAuthServiceExtensions
    {
        /// <summary>
        /// The KSeF public key of the environment, read from its PEM file.
        /// </summary>
        private static RSA GetKsefPublicCert(KsefOptions options)
        {
            return PemPublicKey.ToRsa(File.ReadAllText(options.PublicCertificateFilePath));
        }
    }
}
