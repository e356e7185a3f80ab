using System;
using System.Collections;
using System.IO;
using System.Text;

namespace MCUInterface
{
	/// <summary>
	/// Acts as a wrapper class for a set of addresses and register values.
	/// The set of addresses required to program a given chip will be unique.
	/// </summary>
	public class RegisterMap
	{
		/// <summary>
		/// Holds register values in insertion order; created only when addresses may repeat.
		/// </summary>
		private ArrayList _data;			// register data
		/// <summary>
		/// Created only when addresses must be unique; keyed by boxed byte address.
		/// </summary>
		private Hashtable _map;				// address/data map (only used if the addresses are unique)
		/// <summary>
		/// Always filled in both modes, so it fixes the order and Count of the map.
		/// </summary>
		private ArrayList _addresses;		// address locations
		private bool _allowUniqueAddresses;	// this flag determines whether the addresses will necessarily be unique..

		/// <summary>
		/// Constructor.
		/// </summary>
		public RegisterMap()
		{
			_data = new ArrayList();
			_addresses = new ArrayList();
			_allowUniqueAddresses = false;
		}

		/// <summary>
		/// Constructor.  You can optionally set the allowUniqueAddresses flag which 
		/// will allow the RDO to be stored differently (as an address map) when the 
		/// addresses are necessarily unique.
		/// </summary>
		/// <param name="allowUniqueAddresses">set to true to allow unique address sets</param>
		public RegisterMap(bool allowUniqueAddresses)
		{
			// Exactly one of _map and _data is created, so every member must branch on
			// _allowUniqueAddresses before touching either.
			_addresses = new ArrayList();
			_allowUniqueAddresses = allowUniqueAddresses;
			if (_allowUniqueAddresses != false)
			{
				_map = new Hashtable();
			}
			else
			{
				_data = new ArrayList();
			}
		}

		/// <summary>
		/// Constructor for a text file.  You can optionally set the 
		/// allowUniqueAddresses flag which 
		/// will allow the RDO to be stored differently (as an address map) when the 
		/// addresses are necessarily unique.
		/// </summary>
		/// <param name="registerMapConfigFile">register map file</param>
		/// <param name="allowUniqueAddresses">set to true to allow unique address sets</param>
		public RegisterMap(string registerMapConfigFile, bool allowUniqueAddresses)
			: this(allowUniqueAddresses)
		{
			// Entries are copied one by one so that, in unique mode, a duplicate address in the
			// file throws from AddRegister.
			RegisterMap map = DUTBase.GenericReadRegisterMapTextFile(registerMapConfigFile);
			for (int i = 0; i < map.Count; ++i)
			{
				byte addr = map.Address(i);
				AddRegister(addr, map.Register(i));
			}
		}

		/// <summary>
		/// Constructor for a stream from an Embedded resource.  You can optionally set the 
		/// allowUniqueAddresses flag which 
		/// will allow the RDO to be stored differently (as an address map) when the 
		/// addresses are necessarily unique.
		/// </summary>
		/// <param name="registerMapFileStream">register map stream</param>
		/// <param name="allowUniqueAddresses">set to true to allow unique address sets</param>
		public RegisterMap(Stream registerMapFileStream, bool allowUniqueAddresses)
			: this(allowUniqueAddresses)
		{
			// Same copy as the file constructor, with the same duplicate-address check in unique
			// mode.
			RegisterMap map = DUTBase.GenericReadRegisterMapTextFile(new StreamReader(registerMapFileStream));
			for (int i = 0; i < map.Count; ++i)
			{
				byte addr = map.Address(i);
				AddRegister(addr, map.Register(i));
			}
		}

		/// <summary>
		/// Adds a register to this register map at the specified address.
		/// </summary>
		/// <exception cref="System.ArgumentOutOfRangeException">Thrown when the specified address already exists in the address map.</exception>
		public void AddRegister(byte address, byte data)
		{
			// In list mode duplicate addresses are kept, each with its own value, in the order
			// added.
			if (!_allowUniqueAddresses)
			{
				_data.Add(data);
				_addresses.Add(address);
			}
			else
			{
				// The check runs before either collection changes, so a rejected address leaves
				// the map as it was.
				if (_map.Contains(address))
					throw new ArgumentOutOfRangeException("RegisterMap.AddRegister: this address already exists in the map. attempted address = " + address.ToString());
				_map.Add(address, data);
				_addresses.Add(address);
			}
		}

		/// <summary>
		/// Retrieves the register value at the specified address.  
		/// This will throw an ArgumentException if the register map 
		/// is not an address map.
		/// </summary>
		/// <exception cref="System.ArgumentException">Thrown when this register map does not have unique addresses and you attempt to access a register using the address.</exception>
		/// <exception cref="System.ArgumentOutOfRangeException">Thrown when the address isn't defined in the set of addresses.</exception>
		public byte GetRegister(byte address)
		{
			if (_allowUniqueAddresses)
			{
				if (_map.Contains(address))
					return (byte)_map[address];
				else
					throw new ArgumentOutOfRangeException("RegisterMap.GetRegister: that address does not exist in the register map. attemped address = " + address.ToString());
			}
			else
			{
				throw new ArgumentException("RegisterMap.GetRegister: cannot access a register using the address when the set of addresses is not unique.");
			}
		}

		/// <summary>
		/// Sets the register value at the specified address equal to the 
		/// specified data.  This method will throw an ArgumentException 
		/// if the register map is not an address map.
		/// </summary>
		/// <exception cref="System.ArgumentException">Thrown when this register map does not have unique addresses and you attempt to access a register using the address.</exception>
		/// <exception cref="System.ArgumentOutOfRangeException">Thrown when the address isn't defined in current the set of addresses.</exception>
		public void SetRegister(byte address, byte data)
		{
			if (_allowUniqueAddresses)
			{
				if (_map.Contains(address))
					_map[address] = data;
				else
					throw new ArgumentOutOfRangeException("RegisterMap.SetRegister: that address does not exist in the register map. attemped address = " + address.ToString());
			}
			else
			{
				throw new ArgumentException("RegisterMap.SetRegister: cannot access a register using the address when the set of addresses is not unique.");
			}
		}


		/// <summary>
		/// Retrieves the address at the specified array index.
		/// </summary>
		/// <exception cref="System.ArgumentOutOfRangeException">thrown if the index is out of the valid range (0 to Count-1).</exception>
		public byte Address(int index)
		{
			// Count comes from _addresses, which both modes fill, so this bound holds in either
			// mode.
			if ((index < 0) || (index >= this.Count))
				throw new ArgumentOutOfRangeException("index", "Address: the index is out of range. index = " + index.ToString() + " count = " + Count.ToString());
			return (byte)(_addresses[index]);
		}

		/// <summary>
		/// Returns the data at the specified array index.
		/// </summary>
		/// <exception cref="System.ArgumentOutOfRangeException">thrown if the index is out of the valid range (0 to Count-1).</exception>
		public byte Register(int index)
		{
			if ((index < 0) || (index >= this.Count))
				throw new ArgumentOutOfRangeException("index", "Register: the index is out of range. index = " + index.ToString() + " count = " + Count.ToString());
			if (_allowUniqueAddresses)
			{
				// Reads through the address list so index order matches insertion order, which a
				// Hashtable does not keep.
				return (byte)(_map[_addresses[index]]);
			}
			else
			{
				return (byte)_data[index];
			}
		}

		/// <summary>
		/// Allows you to retrieve the number of data elements in the 
		/// register map.
		/// </summary>
		public int Count
		{
			get { return _addresses.Count;}
		}

		/// <summary>
		/// Clone the current instance.
		/// </summary>
		public RegisterMap Clone()
		{
			// The copy keeps the same mode, so only the collections created for that mode are
			// filled.
			RegisterMap newRegMap = new RegisterMap(this._allowUniqueAddresses);
			if (newRegMap._allowUniqueAddresses)
			{
				for (int i = 0; i < Count; ++i)
				{
					// Boxed byte keys and values are copied across; a byte is a value type, so the
					// two maps share no mutable state.
					newRegMap._map.Add(_addresses[i], _map[_addresses[i]]);
					newRegMap._addresses.Add(_addresses[i]);
				}
			}
			else
			{
				for (int i = 0; i < Count; ++i)
				{
					newRegMap._addresses.Add(_addresses[i]);
					newRegMap._data.Add(_data[i]);
				}
			}
			return newRegMap;
		}

		/// <summary>
		/// Writes a register map to a text file with the specified filename.
		/// </summary>
		/// <param name="registerMapTextFile">A simple text file containing "addr,data" on each line.</param>
		public virtual void WriteRegisterMapTextFile(string registerMapTextFile)
		{
			if (registerMapTextFile == null)
			{
				throw new ArgumentException("WriteRegisterMapTextFile: The register map text file string is null.");
			}
			StreamWriter fileWriter = null;
			try
			{
				// All lines are built before the file is opened, so an index failure does not
				// leave a truncated file behind.
				string[] lines = new string[this.Count];
				for (int i = 0; i < lines.Length; ++i)
				{
					// Address is written in decimal padded to 3 spaces, data in hex padded to 2
					// digits with an h suffix: address 5, value 10 gives "  5,0Ah".
					lines[i] = Address(i).ToString().PadLeft(3, ' ') + "," +
										Register(i).ToString("X").PadLeft(2, '0') + "h";
				}

				fileWriter = new StreamWriter(registerMapTextFile);
				
				// write the date into the file
				fileWriter.WriteLine("# Date: " + System.DateTime.Now.ToLongDateString() + " " + System.DateTime.Now.ToShortTimeString());

				// write the bits out to a file in a text format
				for (int i = 0; i < lines.Length; ++i)
				{
					fileWriter.WriteLine(lines[i]);
				}
			}
			catch (Exception e)
			{
				throw (e);
			}
			finally
			{
				// The writer is closed even when a write throws, releasing the file handle.
				if (fileWriter != null)
				{
					fileWriter.Close();
				}
			}
		}

		/// <summary>
		/// Returns the contents of the register map as a string.
		/// </summary>
		public override string ToString()
		{
			StringBuilder output = new StringBuilder();

			for (int i = 0; i < this.Count; ++i)
			{
				// Same line format as the text file, without the date line and with CRLF endings.
				output.Append(Address(i).ToString().PadLeft(3, ' ') + "," +
									Register(i).ToString("X").PadLeft(2, '0') + "h\r\n");
			}

			return output.ToString();
		}
	}
}
