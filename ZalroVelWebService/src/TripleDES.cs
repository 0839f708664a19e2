using System;
using System.Security.Cryptography;
using System.Text;

namespace ZalroVel_Web_Service
{
    /// <summary>
    /// Triple DES (CBC, PKCS7) over the text's UTF-8 bytes, Base64 text out: the Manager sends user
    /// names, passwords and user fields encrypted with it, and Users.xml is stored encrypted with it.
    /// </summary>
    public class TripleDES
    {
        private readonly byte[] key, iv;

        public TripleDES(byte[] key, byte[] iv)
        {
            this.key = key;
            this.iv = iv;
        }

        public string Encrypt(string plainText)
        {
            return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(plainText), true));
        }

        public string Decrypt(string cipherText)
        {
            return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(cipherText), false));
        }

        private byte[] Transform(byte[] data, bool encrypt)
        {
            using (SymmetricAlgorithm alg = System.Security.Cryptography.TripleDES.Create())
            {
                alg.Mode = CipherMode.CBC;
                alg.Padding = PaddingMode.PKCS7;
                using (ICryptoTransform transform = encrypt ? alg.CreateEncryptor(key, iv) : alg.CreateDecryptor(key, iv))
                {
                    return transform.TransformFinalBlock(data, 0, data.Length);
                }
            }
        }
    }
}
