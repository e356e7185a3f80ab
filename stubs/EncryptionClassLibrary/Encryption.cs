// Stand-in for the outside EncryptionClassLibrary (not served by any package registry).
// It holds only the members that MCUInterface.XMLDataInterface calls, and it decodes nothing:
// Decrypt hands the bytes on unchanged, with no key and no cipher. The chip configuration
// therefore ships as plain XML.
using System.Text;

namespace EncryptionClassLibrary.Encryption
{
	/// <summary>
	/// A block of bytes, made from a string or from raw bytes.
	/// </summary>
	public class Data
	{
		private readonly byte[] _bytes;

		public Data(string text)
		{
			_bytes = Encoding.UTF8.GetBytes(text);
		}

		public Data(byte[] bytes)
		{
			_bytes = bytes;
		}

		/// <summary>
		/// The bytes as text.
		/// </summary>
		public override string ToString()
		{
			return Encoding.UTF8.GetString(_bytes);
		}
	}

	/// <summary>
	/// Symmetric decryption as XMLDataInterface calls it. The stand-in applies no cipher.
	/// </summary>
	public class Symmetric
	{
		public enum Provider
		{
			TripleDES
		}

		public Symmetric(Provider provider, bool useDefaultInitializationVector)
		{
		}

		/// <summary>
		/// Returns the data unchanged: the stand-in has no cipher and ignores the key.
		/// </summary>
		public Data Decrypt(Data encryptedData, Data key)
		{
			return encryptedData;
		}
	}
}
