/*
 * Computes an HMAC with a given hash over a 64-byte block. PadKey hashes keys longer than 64 bytes
 * and pads them with zeros to 64, and ComputeHmac needs that padded key.
 */
namespace QbXml.Transactions {
  using System;
  using System.Security.Cryptography;
  internal sealed class HmacComputer {
    /// <summary>
    /// The inner hash covers the key XOR 0x36 followed by the message; the outer hash covers the
    /// key XOR 0x5c followed by the inner hash.
    /// </summary>
    internal static byte[] ComputeHmac(System.Security.Cryptography.HashAlgorithm algorithm, byte[] paddedKey, byte[] message) {
      byte[] key = new byte[64]; // not 20!
      for (int i = 0; i < 64; i++) {
        key[i] = (byte)(paddedKey[i] ^ 0x36);
      }
      
      byte[] ipad = new byte[64]; // not 20!
      for (int i = 0; i < 64; i++) {
        ipad[i] = (byte)(paddedKey[i] ^ 0x5c);
      }
      
      byte[] txt1 = new byte[64 + message.Length];
      ClockUtil.Copy(key, 0, txt1, 0, key.Length);
      ClockUtil.Copy(message, 0, txt1, key.Length, message.Length);
      byte[] sh1 = algorithm.ComputeHash(txt1);

      byte[] txt2 = new byte[ipad.Length + sh1.Length];
      ClockUtil.Copy(ipad, 0, txt2, 0, ipad.Length);
      ClockUtil.Copy(sh1, 0, txt2, ipad.Length, sh1.Length);
      byte[] hash = algorithm.ComputeHash(txt2);
      
      return hash;
    }
    
    internal static byte[] PadKey(System.Security.Cryptography.HashAlgorithm algorithm, byte[] keyBytes) {
      if (keyBytes.Length > 64) {
        keyBytes = algorithm.ComputeHash(keyBytes);
      }
      
      byte[] ret = new byte[64];
      // A shorter key sits at the start of the block, and the remaining bytes stay zero.
      ClockUtil.Copy(keyBytes, 0, ret, 0, System.Math.Min(64, keyBytes.Length));

      return ret;
	}
  }
}
