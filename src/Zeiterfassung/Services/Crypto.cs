/*
 * Encrypts strings to bytes and decrypts them back with AES in CBC mode with PKCS7 padding. The
 * key is derived from the IMEI in the current settings, which serves as both password and salt.
 * Encryption and decryption each recompute the key from that setting, so data encrypted under one
 * IMEI value only decrypts while the setting still holds that value.
 */
using PCLCrypto;
using System.Text;
using Xamarin.Forms;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.Services
{
  internal class Crypto
  {
    private static string Password
    {
      get
      {
        return DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI;
      }
    }

    /// <summary>
    /// Pads the password to at least eight characters, e.g. "12345" becomes "12345000". Longer
    /// values stay unchanged.
    /// </summary>
    public static byte[] GetSalt()
    {
      var salt = Password.PadRight(8, '0');
      var salt_b = Encoding.UTF8.GetBytes(salt);
      return salt_b;
    }

    /// <summary>
    /// With the defaults, this yields a 32-byte key (AES-256) after 1000 iterations.
    /// </summary>
    private static byte[] CreateDerivedKey(string password, byte[] salt, int keyLengthInBytes = 32, int iterations = 1000)
    {
      return NetFxCrypto.DeriveBytes.GetBytes(password, salt, iterations, keyLengthInBytes);
    }

    public static byte[] EncryptAes(string data)
    {
      var key_b = CreateDerivedKey(Password, GetSalt());
      var key = WinRTCrypto.SymmetricKeyAlgorithmProvider
          .OpenAlgorithm(SymmetricAlgorithm.AesCbcPkcs7)
          .CreateSymmetricKey(key_b);
      var data_b = Encoding.UTF8.GetBytes(data);
      var aes_data = WinRTCrypto
          .CryptographicEngine.Encrypt(key, data_b);
      return aes_data;
    }

    /// <summary>
    /// Expects bytes produced by EncryptAes under the same IMEI setting and returns the UTF-8 text.
    /// </summary>
    public static string DecryptAes(byte[] data)
    {
      var key_b = CreateDerivedKey(Password, GetSalt());
      var key = WinRTCrypto.SymmetricKeyAlgorithmProvider
          .OpenAlgorithm(SymmetricAlgorithm.AesCbcPkcs7)
          .CreateSymmetricKey(key_b);
      var r_data = WinRTCrypto.CryptographicEngine.Decrypt(key, data);
      var r_txt = Encoding.UTF8.GetString(r_data, 0, r_data.Length);
      return r_txt;
    }
  }
}
