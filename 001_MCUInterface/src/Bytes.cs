/*
 * Loads a whole file, or the rest of a stream, into a byte array and writes that array back to a
 * file. The stream overload closes the stream it reads, including the one the path overload
 * opened.
 */
using System;
using System.IO;


namespace MCUInterface
{
	/// <summary>
	/// Holds a byte buffer that can be read from a file or stream and saved to a file.
	/// </summary>
	[Serializable]
	public class Bytes
	{
		private byte[]m_bytes = null;

		public Bytes()
		{
		}
		public byte[] bytes
		{
			get{return m_bytes;}
			set{m_bytes = value;}
		}
		public void open(string pathname)
		{
			FileStream file = null;
			try
			{
				file = new FileStream(pathname, FileMode.Open);
				open(file);
			}
			finally
			{
				if(file != null) file.Close();
			}
		}
		public void open(Stream fs)
		{
			try
			{
				m_bytes = new byte[fs.Length - fs.Position];
				int total = 0;
				while(total < m_bytes.Length)
				{
					int n = fs.Read(m_bytes, total, m_bytes.Length - total);
					if(n <= 0) break;
					total += n;
				}
				if(total < m_bytes.Length) Array.Resize(ref m_bytes, total);
			}
			finally
			{
				if(fs != null) fs.Close();
			}
		}

		public void save(string pathname)
		{
			FileStream file = null;
			try
			{
				file = new FileStream(pathname, FileMode.Create);
				// m_bytes must be set first, or this throws.
				file.Write(m_bytes, 0, m_bytes.Length);
			}
			finally
			{
				if(file != null) file.Close();
			}
		}
	}
}
