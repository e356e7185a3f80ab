using System;
using System.Collections;
using System.IO;
using EncryptionClassLibrary.Encryption;
using ChipConfiguration;

namespace MCUInterface
{
	/// <summary>
	/// Handles loading and querying of data stored in an XML file.
	/// </summary>
	public class XMLDataInterface
	{
		private chipConfigType _config;
		private const string ENCRYPTION_KEY = "{ENCRYPTION-KEY-PLACEHOLDER}";
		private const string COMMON_STRING = "common";


		/// <summary>
		/// Default constructor
		/// </summary>
		public XMLDataInterface()
		{
		}
		
		/// <summary>
		/// Loads unencrypted data from the provided stream into the DOM
		/// </summary>
		/// <param name="fileStream">Stream containing the unencrypted data</param>
		public void LoadUnencryptedXMLDataFromStream(Stream fileStream)
		{
			StreamReader sr = new StreamReader(fileStream);
			string xmlData = sr.ReadToEnd();
			sr.Close();
			
			//Create the Document Object
			ChipConfigurationDoc doc = new ChipConfigurationDoc();

			//Create the Node object and load the document
			this._config = new chipConfigType(doc.LoadFromString(xmlData));
		}
		
		/// <summary>
		/// Loads encrypted data from the provided stream into the DOM
		/// </summary>
		/// <param name="fileStream">Stream containing the encrypted data</param>
		public void LoadXMLDataFromStream(Stream fileStream)
		{
			Symmetric sym = new Symmetric(Symmetric.Provider.TripleDES, true);
			Data key = new Data(ENCRYPTION_KEY);

			//Get the xml data from the file
			Bytes bytes = new Bytes();
			bytes.open(fileStream);

			//Decrypt the xml data using 3DES
			Data rtnData;
			Data text = new Data(bytes.bytes);
			rtnData = sym.Decrypt(text, key);
			string xmlData = rtnData.ToString();
			
			//Create the Document Object
			ChipConfigurationDoc doc = new ChipConfigurationDoc();

			//Create the Node object and load the document
			this._config = new chipConfigType(doc.LoadFromString(xmlData));

		}
		
		/// <summary>
		/// Loads encrypted data from the provided filename into the DOM
		/// </summary>
		/// <param name="fileName">File containing the encrypted data</param>
		public void LoadXMLDataFromFile(string fileName)
		{
			Symmetric sym = new Symmetric(Symmetric.Provider.TripleDES, true);
			Data key = new Data(ENCRYPTION_KEY);

			//Get the xml data from the file
			Bytes bytes = new Bytes();
			bytes.open(fileName);

			//Decrypt the xml data
			Data rtnData;
			Data text = new Data(bytes.bytes);
			rtnData = sym.Decrypt(text, key);
			string xmlData = rtnData.ToString();
			
			//Create the Document Object
			ChipConfigurationDoc doc = new ChipConfigurationDoc();

			//Create the Node object and load the document
			this._config = new chipConfigType(doc.LoadFromString(xmlData));

		}

		/// <summary>
		/// Returns a list of Registers for the specified chip
		/// </summary>
		/// <param name="chipType">The Chip for which the list will be returned</param>
		/// <returns>An HashedArrayList of registers and their addresses</returns>
		public HashedArrayList GetRegisterMap(string chipType)
		{
			HashedArrayList list = new HashedArrayList();
			bool chipFound = false;

			for(int i=0; i < _config.groupCount; i++)
			{
				chipFound = (_config.GetgroupAt(i).chip.ToString().ToLower() == chipType.ToLower());

				if (chipFound)
				{
					if (_config.GetgroupAt(i).HasregMap())
					{
                        regMapType regMap = _config.GetgroupAt(i).regMap;
						for (int j=0; j < regMap.settingCount; j++)
						{
							if (!regMap.GetsettingAt(j).hidden.Value)
							{
								list.Add(regMap.GetsettingAt(j).name.Value.ToLower(), regMap.GetsettingAt(j));
							}
						}
						break;
					}
				}

			}
			if (chipFound)
			{
				//append the settings shared by all chips
				for(int i=0; i < _config.groupCount; i++)
				{
					if (_config.GetgroupAt(i).chip.ToString().ToLower() == COMMON_STRING)
					{
						if (_config.GetgroupAt(i).HasregMap())
						{
                            regMapType regMap = _config.GetgroupAt(i).regMap;
							for (int j=0; j < regMap.settingCount; j++)
							{
								if (!regMap.GetsettingAt(j).hidden.Value)
								{
									list.Add(regMap.GetsettingAt(j).name.Value.ToLower(), regMap.GetsettingAt(j));
								}
							}
							break;
						}
					}
				}
				return list;
			}
			else
			{
				return null;
			}

		}

		/// <summary>
		/// Returns a list of pins and their defaults for the specified chip
		/// </summary>
		/// <param name="chipType">The Chip for which the list will be returned</param>
		/// <returns>An HashedArrayList of pins and their defaults</returns>
		public HashedArrayList GetPinOut(string chipType)
		{
			HashedArrayList list = new HashedArrayList();
			bool chipFound = false;
			
			for(int i=0; i < _config.groupCount; i++)
			{
				chipFound = (_config.GetgroupAt(i).chip.ToString().ToLower() == chipType.ToLower());

				if (chipFound)
				{
					if (_config.GetgroupAt(i).HaspinOut())
					{
                        pinOutType pinOut = _config.GetgroupAt(i).pinOut;
						for (int j=0; j < pinOut.pinDescriptionCount; j++)
						{
							list.Add(pinOut.GetpinDescriptionAt(j).name.Value.ToLower(), pinOut.GetpinDescriptionAt(j));
						}
						break;
					}
				}

			}

			if (chipFound)
			{
				//append the pins shared by all chips
				for(int i=0; i < _config.groupCount; i++)
				{
					if (_config.GetgroupAt(i).chip.ToString().ToLower() == COMMON_STRING)
					{
						if (_config.GetgroupAt(i).HaspinOut())
						{
							pinOutType pinOut = _config.GetgroupAt(i).pinOut;
							for (int j=0; j < pinOut.pinDescriptionCount; j++)
							{
								list.Add(pinOut.GetpinDescriptionAt(j).name.Value.ToLower(), pinOut.GetpinDescriptionAt(j));
							}
							break;
						}
					}
				}
				return list;
			}
			else
			{
				return null;
			}
		}

	}
	
	/// <summary>
	/// Wrapper class that enforces data integrity by maintaining an insertion-ordered list and enforces unique addition of keys
	/// </summary>
	public class HashedArrayList
	{
		private Hashtable _hashed;
		private ArrayList _indexed;
		public HashedArrayList()
		{
			_hashed = new Hashtable();
			_indexed = new ArrayList();
		}
		public void Add(object key, object val)
		{
			_hashed.Add(key, val);
			_indexed.Add(key);
		}
		public int Count
		{
			get
			{
				return _indexed.Count;
			}
		}
		public object GetKeybyIndex(int index)
		{
			return _indexed[index];
		}
		public object GetValueByKey(object key)
		{
			return _hashed[key];
		}
		public object GetValueByIndex(int index)
		{
			return _hashed[_indexed[index]];
		}
		public bool ContainsKey(object key)
		{
			return _hashed.ContainsKey(key);
		}
	}
}
