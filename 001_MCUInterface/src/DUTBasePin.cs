/*
 * Keeps an in-memory copy of a device's registers and exposes named pins as bit fields inside
 * those registers. The registers come from a register map and the pins from an XML configuration.
 * A subclass constructor loads both sources. Open then selects the pin-out for one chip type and
 * records the connection state, serial number and slave address. Pin reads and writes look up the
 * pin's address, mask and start bit, then go through ReadRegister and WriteRegister. Those update
 * the map and, when connected, open the low-level controller by serial number, access the register
 * and close it again.
 */
using System;
using System.IO;
using System.Xml.Serialization;
using ChipConfiguration;

namespace MCUInterface
{
    public class DUTBasePin
    {
        //device data
        protected RegisterMap _map;
        /// <summary>
        /// When true, register reads and writes also go to the device through _dut; when false,
        /// they touch only the in-memory map.
        /// </summary>
        protected bool _connected;
        protected string _serialNumber;
        protected ILowLevelControllerPin _dut;
        protected int _slaveAddress;
        protected XMLDataInterface _data;
        /// <summary>
        /// Pin descriptions for the selected chip type, keyed by lowercase pin name; null until
        /// Open succeeds, so pin lookups made before Open fail.
        /// </summary>
        protected HashedArrayList _settings;
        
        /// <summary>
        /// Any failure while building the map or reading the configuration is wrapped in a logged
        /// DUTException carrying the inner message, so callers see one exception type.
        /// </summary>
        protected DUTBasePin(Stream registerMapStream, Stream configXMLStream)
        {
            _connected = false; //assume is not connected to a device at start
            //connect to the XML configuration file and read in settings

            try
            {
                _map = new RegisterMap(registerMapStream, true);

                //read in the configuration 
                _data = new XMLDataInterface();
                _data.LoadXMLDataFromStream(configXMLStream);              
            }
            catch (Exception err)
            {
                DUTException ex = new DUTException("The in-memory register map cannot be initialized for pin control. " + err.Message);
                ex.Log();
                throw ex;
            }
        }

        /// <summary>
        /// Same as the stream constructor, but both sources are loaded from file paths.
        /// </summary>
        protected DUTBasePin(string registerMapTextFile, string configXMLFile)
        {
            _connected = false; //assume is not connected to a device at start
            //connect to the XML configuration file and read in settings

            try
            {
                _map = new RegisterMap(registerMapTextFile, true);

                //read in the configuration 
                _data = new XMLDataInterface();
                _data.LoadXMLDataFromFile(configXMLFile);
            }
            catch (Exception err)
            {
                DUTException ex = new DUTException("The in-memory register map cannot be initialized for pin control. " + err.Message);
                ex.Log();
                throw ex;
            }       
        }

        protected void LogStatus(string message)
        {
            StatusLogFile.WriteLine(message);
        }

        /// <summary>
        /// Must run after construction and before any pin method; it picks the pin-out for chipType
        /// from the loaded configuration and throws a logged DUTException when the configuration
        /// has none.
        /// </summary>
        protected void Open(bool connected, string chipType, string mcuIdentifier, int slaveAddress)
        {
            //attempt to connect to the low level interface            
            _connected = connected;
            _serialNumber = mcuIdentifier;
            _slaveAddress = slaveAddress;            

            _settings = _data.GetPinOut(chipType);
            if (_settings == null)
            {
                DUTException ex = new DUTException("The selected chip type is not valid. attempted chip type =" + chipType);
                ex.Log();
                throw ex;
            }
        }

        public bool Connected
        {
            get { return _connected; }
            set { _connected = value; }
        }

        public string SerialNumber
        {
            get { return _serialNumber; }
        }

        public int PinDescriptionCount
        {
            get { return _settings.Count; }
        }

        /// <summary>
        /// Keys are stored lowercase, so the lookup ignores case; a null name throws from ToLower.
        /// </summary>
        public bool ContainsPin(string name)
        {   
            return _settings.ContainsKey(name.ToLower());
        }

        public pinDescriptionType GetPinDescription(String name)
        {
            if (name == null)
            {
                DUTException ex = new DUTException("The requested pin description name is null.");
                ex.Log();
                throw ex;
            }
            
            if (_settings.ContainsKey(name.ToLower()))
            {
                return (pinDescriptionType) _settings.GetValueByKey(name.ToLower());
            }        
            else
            {
                DUTException ex = new DUTException("The requested pin description is invalid for this device. attempted pin = " + name);
                ex.Log();
                throw ex;
            }       
        }

        /// <summary>
        /// Valid indices run from 0 to PinDescriptionCount - 1; anything else throws a logged
        /// DUTException.
        /// </summary>
        public pinDescriptionType GetPinDescription(int index)
        {
            if ((index > -1) && (index < PinDescriptionCount))
            {
                return (pinDescriptionType)_settings.GetValueByIndex(index);
            }
            else
            {
                DUTException ex = new DUTException("The requested pin description index is out of range.");
                ex.Log();
                throw ex;
            }
        }

        /// <summary>
        /// When connected, the device value is first copied into the map, so the map holds the last
        /// value seen; when not connected, the cached map value is returned.
        /// </summary>
        public byte ReadRegister(byte address)
        {
            try
            {
                if (_connected)
                {
                    _dut.Open(_serialNumber);
                    _map.SetRegister(address, _dut.ReadReg(address));                    
                }

                return _map.GetRegister(address);
            }
            catch (Exception err)
            {
                DUTException ex = new DUTException("WriteRegister: Cannot access the register at " + address.ToString() + " " + err.Message);
                ex.Log();
                throw ex;
            }
            finally
            {
                // The handle is closed after every access, including failed ones, so each call
                // opens and closes the controller once.
                if (_connected) _dut.Close();
            }
        }

        /// <summary>
        /// The map is updated before the device write, so the cached value changes even if the
        /// device write then fails.
        /// </summary>
        public void WriteRegister(byte address, byte data)
        {
            try
            {
                _map.SetRegister(address, data);

                if (_connected)
                {
                    _dut.Open(_serialNumber);
                    _dut.WriteReg(address, data);                    
                }
            }
            catch (Exception err)
            {
                DUTException ex = new DUTException("WriteRegister: Cannot access the register at " + address.ToString() + " " + err.Message);
                ex.Log();
                throw ex;
            }
            finally
            {
                if (_connected) _dut.Close();
            }
        }

        /// <summary>
        /// Finds the option whose name matches pinValue and writes that option's numeric value
        /// through the byte overload; an unknown option throws.
        /// </summary>
        public void SetPin(string pinName, string pinValue)
        {
            pinName = pinName.ToLower();
            if (!_settings.ContainsKey(pinName))
            {
                DUTException ex = new DUTException("SetPin: The pin name is not valid. attempted pin = " + pinName);
                ex.Log();
                throw ex;
            }
            
            pinDescriptionType desc = GetPinDescription(pinName);
            bool optionFound = false;
            int index = 0;

            for (index = 0; index < desc.pinOptionCount; index++)
            {
                // Names are compared ignoring case; the loop stops at the first match, leaving
                // index pointing at it.
                optionFound = desc.GetpinOptionAt(index).name.Value.ToLower() == pinValue.ToLower();
                if (optionFound) break;
            }

            if (optionFound)
            {
                SetPin(pinName, (byte)(desc.GetpinOptionAt(index).value2.Value));
            }
            else
            {
                DUTException ex = new DUTException("SetPin: The pin option is not valid for this pin-out. Cannot set the pin value. attempted pin option = " + pinValue);
                ex.Log();
                throw ex;
            }
        }

        /// <summary>
        /// Read-modify-write of one bit field: the field's bits are cleared with the inverted mask
        /// and the value shifted to startBit is added in.
        /// </summary>
        public void SetPin(String pinName, byte pinValue)
        {
            pinName = pinName.ToLower();
            if (!_settings.ContainsKey(pinName))
            {
                DUTException ex = new DUTException("SetPin: The pin name is not valid. attempted pin = " + pinName);
                ex.Log();
                throw ex;
            }

            pinDescriptionType desc = GetPinDescription(pinName);
            byte registerValue = ReadRegister((byte)desc.address.Value);

            byte mask = (byte) desc.mask.Value;
            byte reducedMask = (byte)~mask;

            byte maskedRegister = (byte)(registerValue & reducedMask);

            // For example, register 0xFF, mask 0x0C, startBit 2 and pinValue 1: 0xFF & 0xF3 =
            // 0xF3, plus 1 << 2 = 0x04, gives 0xF7.
            byte newRegisterValue = (byte)(maskedRegister + (pinValue << desc.startBit.Value));

            WriteRegister((byte)desc.address.Value, newRegisterValue);
        }

        /// <summary>
        /// Reads the register (from the device when connected) and extracts the field: register
        /// 0xF7, mask 0x0C and startBit 2 give (0xF7 &amp; 0x0C) &gt;&gt; 2 = 1.
        /// </summary>
        public byte GetPin(string pinName)
        {
            pinName = pinName.ToLower();
            if (!_settings.ContainsKey(pinName))
            {
                DUTException ex = new DUTException("GetPin: The pin name is not valid. attempted pin = " + pinName);
                ex.Log();
                throw ex;
            }

            pinDescriptionType desc = GetPinDescription(pinName);
            byte registerValue = ReadRegister((byte)desc.address.Value);

            byte mask = (byte)desc.mask.Value;
            return (byte)((registerValue & mask) >> (desc.startBit.Value));
        }

        /// <summary>
        /// Maps the numeric field value back to its option name; returns an empty string when no
        /// option has that value.
        /// </summary>
        public string GetPinAsString(string pinName)
        {
            pinName = pinName.ToLower();
            if (!_settings.ContainsKey(pinName))
            {
                DUTException ex = new DUTException("GetPinAsString: The pin name is not valid. attempted pin = " + pinName);
                ex.Log();
                throw ex;
            }

            int pinValue = GetPin(pinName);
            pinDescriptionType desc = GetPinDescription(pinName);


            // If two options share a value, the first one in the list is returned.
            for (int index = 0; index < desc.pinOptionCount; index++)
            {
                if (desc.GetpinOptionAt(index).value2.Value == pinValue)
                {
                    return desc.GetpinOptionAt(index).name.Value;
                }
            }

            return "";
        }

        /// <summary>
        /// Saves the in-memory map, not the device, so registers never read keep their cached
        /// values; errors become a logged DUTException.
        /// </summary>
        public virtual void WriteRegisterMapTextFile(string registerMapTextFile)
        {
            try
            {
                _map.WriteRegisterMapTextFile(registerMapTextFile);
            }
            catch (Exception err)
            {
                DUTException ex = new DUTException("WriteRegisterMapTextFile: Cannot complete the file writing. " + err.Message);
                ex.Log();
                throw ex;
            }
        }
    }
}
