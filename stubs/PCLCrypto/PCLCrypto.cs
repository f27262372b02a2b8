// Stand-in for the PCLCrypto library, which no registry serves: only the members that
// Services/Crypto.cs calls, handing on to System.Security.Cryptography (PBKDF2 key derivation,
// AES in CBC mode with PKCS7 padding and a zero IV).
using System.Security.Cryptography;

namespace PCLCrypto
{
    public enum SymmetricAlgorithm
    {
        AesCbcPkcs7
    }

    public interface ICryptographicKey
    {
    }

    public static class NetFxCrypto
    {
        public static DeriveBytes DeriveBytes { get; } = new DeriveBytes();
    }

    public class DeriveBytes
    {
        public byte[] GetBytes(string password, byte[] salt, int iterations, int countBytes)
        {
            using (var pbkdf2 = new Rfc2898DeriveBytes(password, salt, iterations))
            {
                return pbkdf2.GetBytes(countBytes);
            }
        }
    }

    public static class WinRTCrypto
    {
        public static SymmetricKeyAlgorithmProvider SymmetricKeyAlgorithmProvider { get; } = new SymmetricKeyAlgorithmProvider();
        public static CryptographicEngine CryptographicEngine { get; } = new CryptographicEngine();
    }

    public class SymmetricKeyAlgorithmProvider
    {
        /// <summary>
        /// This stub ignores the algorithm argument and returns itself, so every key is AES-CBC
        /// with PKCS7 padding. The library opens a provider for the algorithm named.
        /// </summary>
        public SymmetricKeyAlgorithmProvider OpenAlgorithm(SymmetricAlgorithm algorithm)
        {
            return this;
        }

        public ICryptographicKey CreateSymmetricKey(byte[] keyMaterial)
        {
            return new AesKey { Key = keyMaterial };
        }
    }

    class AesKey : ICryptographicKey
    {
        public byte[] Key;

        public ICryptoTransform Create(bool encrypt)
        {
            using (var aes = Aes.Create())
            {
                aes.Mode = CipherMode.CBC;
                aes.Padding = PaddingMode.PKCS7;
                aes.Key = Key;
                aes.IV = new byte[16];
                return encrypt ? aes.CreateEncryptor() : aes.CreateDecryptor();
            }
        }
    }

    public class CryptographicEngine
    {
        public byte[] Encrypt(ICryptographicKey key, byte[] data)
        {
            using (var transform = ((AesKey)key).Create(true))
            {
                return transform.TransformFinalBlock(data, 0, data.Length);
            }
        }

        public byte[] Decrypt(ICryptographicKey key, byte[] data)
        {
            using (var transform = ((AesKey)key).Create(false))
            {
                return transform.TransformFinalBlock(data, 0, data.Length);
            }
        }
    }
}
