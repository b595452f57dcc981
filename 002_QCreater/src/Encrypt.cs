using System;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using System.Security.Cryptography;
using System.Text;

namespace QCreater
{
    /// <summary>
    /// The .dat files' format: the object serialised with BinaryFormatter, then encrypted with AES
    /// under a key and IV derived from the key string the caller passes.
    /// </summary>
    public class Encrypt
    {
        private static readonly byte[] salt = Encoding.ASCII.GetBytes("QCreater.Encrypt");

        private static SymmetricAlgorithm GetAlgorithm(string key)
        {
            Aes aes = Aes.Create();
            Rfc2898DeriveBytes bytes = new Rfc2898DeriveBytes(key, salt, 1000);
            aes.Key = bytes.GetBytes(32);
            aes.IV = bytes.GetBytes(16);
            return aes;
        }

        public static void EncryptFile(object data, string path, string key)
        {
            using (SymmetricAlgorithm alg = GetAlgorithm(key))
            using (FileStream fs = new FileStream(path, FileMode.Create, FileAccess.Write))
            using (CryptoStream cs = new CryptoStream(fs, alg.CreateEncryptor(), CryptoStreamMode.Write))
            {
                new BinaryFormatter().Serialize(cs, data);
            }
        }

        /// <summary>
        /// Returns the object stored in path, or null when the file is missing or does not
        /// decrypt and deserialise with this key.
        /// </summary>
        public static object DecryptFile(string path, string key)
        {
            try
            {
                using (SymmetricAlgorithm alg = GetAlgorithm(key))
                using (FileStream fs = new FileStream(path, FileMode.Open, FileAccess.Read))
                using (CryptoStream cs = new CryptoStream(fs, alg.CreateDecryptor(), CryptoStreamMode.Read))
                using (MemoryStream ms = new MemoryStream())
                {
                    cs.CopyTo(ms);
                    ms.Position = 0;
                    return new BinaryFormatter().Deserialize(ms);
                }
            }
            catch (Exception)
            {
                return null;
            }
        }
    }
}
