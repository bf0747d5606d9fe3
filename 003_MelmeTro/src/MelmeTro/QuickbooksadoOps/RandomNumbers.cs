using System;
using System.Security.Cryptography;

namespace MelmeTro.QuickbooksadoOps
{
	/// <summary>Random numbers.</summary>
	public static class RandomNumbers
	{
		/// <summary>A random whole number from 1 to max.</summary>
		public static int GenerateRandomInteger(int max)
		{
			byte[] b = new byte[4];
			using (RNGCryptoServiceProvider rng = new RNGCryptoServiceProvider())
			{
				rng.GetBytes(b);
			}
			return (int)(BitConverter.ToUInt32(b, 0) % (uint)max) + 1;
		}
	}
}
