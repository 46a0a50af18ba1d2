using System;
using System.Linq;
using System.Security.Cryptography;

namespace Ksef.Invoices.Services.Services.Security
{
    /// <summary>
    /// Reads an RSA "BEGIN PUBLIC KEY" PEM (SubjectPublicKeyInfo); net48 has no PEM import.
    /// </summary>
    internal static class PemPublicKey
    {
        public static RSA ToRsa(string pem)
        {
            var der = Convert.FromBase64String(string.Concat(pem
                .Split('\n')
                .Select(line => line.Trim())
                .Where(line => !line.StartsWith("-----"))));
            var pos = 0;
            Enter(der, ref pos, 0x30);             // SubjectPublicKeyInfo
            var algorithm = Enter(der, ref pos, 0x30);
            pos += algorithm;                      // AlgorithmIdentifier, skipped
            Enter(der, ref pos, 0x03);             // BIT STRING
            pos++;                                 // its unused-bits byte
            Enter(der, ref pos, 0x30);             // RSAPublicKey
            var rsa = RSA.Create();
            rsa.ImportParameters(new RSAParameters
            {
                Modulus = ReadInteger(der, ref pos),
                Exponent = ReadInteger(der, ref pos)
            });
            return rsa;
        }

        private static int Enter(byte[] der, ref int pos, byte tag)
        {
            if (der[pos++] != tag)
                throw new FormatException("Not an RSA public key PEM");

            int length = der[pos++];
            if (length < 0x80)
                return length;

            var bytes = length & 0x7F;
            length = 0;
            while (bytes-- > 0)
                length = (length << 8) | der[pos++];
            return length;
        }

        private static byte[] ReadInteger(byte[] der, ref int pos)
        {
            var length = Enter(der, ref pos, 0x02);
            var start = pos;
            pos += length;
            // A leading zero only keeps the integer positive.
            while (length > 1 && der[start] == 0)
            {
                start++;
                length--;
            }
            return der.Skip(start).Take(length).ToArray();
        }
    }
}
