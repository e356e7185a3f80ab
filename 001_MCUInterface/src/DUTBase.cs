using System;
using System.IO;
using System.Collections;
using System.Text.RegularExpressions;
using System.Globalization;
using ChipConfiguration;

namespace MCUInterface
{   
   /*
    * \class DUTBase
    *
    * This is the project level DUT class. It provides the common functionality between
    * the camera chips. This class is inherited by the other project level USB connectivity
    * classes. It is not intended to be used alone as a connection.
    */
   public abstract class DUTBase
   {
      protected RegisterMap _map;
      protected bool _connected;
      protected string _serialNumber;
      protected ILowLevelController _dut;
      protected int _slaveAddress;
      protected XMLDataInterface _data;
      protected HashedArrayList _settings;

      /**
       * Overloaded abstract version of WriteSetting for decimal
       * formats.
       *
       * \param settingName - The name of the setting.
       * \paramsettingValue - The value for the setting.
       */
      protected abstract void WriteSettingDecimalFormat(string settingName, decimal settingValue);

      /**
       * Overloaded abstract version of ReadSetting for decimal
       * formats. This method reads a decimal setting and returns its current
       * value.
       *
       * \param - settingName The name of the setting.
       *
       * \return decimal - The value of the setting.
       */
      protected abstract decimal ReadSettingDecimalFormat(string settingName);

    public delegate void SendStatusMessageEventHandler(string message);
    public event SendStatusMessageEventHandler SendStatusMessage;

     /*
      * \brief Constructor
      * \param stream of the register map to set the defaults in memory.
      * \param stream of the config file to set the setting info.
      * 
      * \exceptions DUTException When the file cannot be opened
      */
     protected DUTBase(Stream registerMapStream, Stream configXMLStream)
     {
        _connected = false;

        try
        {
           // The register map stream gives the default contents and address set that later text
           // files and hardware reads update.
           _map = new RegisterMap(registerMapStream, true );
           this._data = new XMLDataInterface();
           _data.LoadXMLDataFromStream(configXMLStream);
        }
        catch (Exception e)
        {
            // Any failure while loading the map or the XML is wrapped in a DUTException, which is
            // logged before it is thrown.
            DUTException dutE = new DUTException("The in-memory register map cannot be initialized. " + e.Message);
            dutE.Log();
            throw dutE;
        }
     }

     /*
     * \brief Constructor
     * \param path of the base register map text file to set the defaults in memory.
     * \param path to the device's config file to set the setting info.
     *
     * \exceptions DUTException When the file cannot be opened
     */
    protected DUTBase(string registerMapTextFile, string configXMLFile)
     {
        _connected = false;

        try
        {
           _map = new RegisterMap( registerMapTextFile, true );
           this._data = new XMLDataInterface();
            _data.LoadXMLDataFromFile( configXMLFile );
        }
        catch (Exception e)
        {
            DUTException dutE = new DUTException("The in-memory register map cannot be initialized. " + e.Message);
            dutE.Log();
            throw dutE;
        }
     }
      
     /*
      * \brief Emit a status log message.
      * \param message the log message
      */
     protected void LogStatus(string message)
     {
         // Status text goes to the shared StatusLogFile rather than to the SendStatusMessage
         // event.
         StatusLogFile.WriteLine(message);
     }

     /*
      * \brief A start-up function.
      * \param USB dut connectedness
      * \param dut serial number
      * \param cameraChip type
      *
      * Called from the derived class during construction.
      */
     protected void Open(bool connected, string chipType, string mcuIdentifier, int slaveAddress)
     {
         _connected = connected;
         _serialNumber = mcuIdentifier;
         _slaveAddress = slaveAddress;
         // The chip type selects which setting table is used from the loaded XML configuration. An
         // unknown type produces null and is rejected below.
         _settings = _data.GetRegisterMap(chipType);

         if ( _settings == null ) 
         {
            DUTException dutE = new DUTException("The selected chip type is not valid. attempted chip type =" + chipType);
            dutE.Log();
            throw dutE;
         }
     }

     protected void Open(bool connected, string chipType, string mcuIdentifier, int slaveAddress, string registerMapFile )
     {
        Open(connected, chipType, mcuIdentifier, slaveAddress );
        // This runs after the base Open so that _connected is already set. That decides whether
        // the file is also written to the hardware.
        ReadRegisterMapFile( registerMapFile );
     }

     /*
      * \brief Get the connectedness of the device.
      *
      * \return whether the device is connected or not.
      */
     public bool Connected
     {
         get
         {
             return _connected;
         }
         set
         {
             _connected = value;
         }
     }

     /*
      * \brief Get the device's serial number.
      *
      * \return The device's serial number.
      */
     public string SerialNumber
     {
         get
         {
             return _serialNumber;
         }
     }

     /*
      * \brief Get the settings count.
      *
      * \return Get the settings count.
      */
     public int SettingCount
     {
        get
        {
           // Open must be called first; until then _settings is unset.
           return _settings.Count;
        }
     }

     /*
      * \brief Get the setting's platform information from the config file via its setting name.
      *
      * \param settingName - The name of the requested setting.
      *
      * \return The parsed setting information class.
      */
     public settingType GetSettingInformation( string settingName )
     { 
         if ( settingName == null )
         {
             DUTException dutE = new DUTException("The requested setting name is null.");
             dutE.Log();
             throw dutE;
         }

         // Setting names are matched in lower case, so the lookup ignores the case of the caller's
         // name.
         if ( _settings.ContainsKey( settingName.ToLower() ) )
         {
            return (settingType)_settings.GetValueByKey(settingName.ToLower());
         }
         else
         {
             DUTException dutE = new DUTException("The requested setting is invalid for this device. attempted setting = " + settingName);
             dutE.Log();
             throw dutE;
         }
     }   

     /*
      * \brief Get the setting's platform information from the config file via its index place.
      *
      * \param int - The index place of requested setting.
      *
      * \return The class containing the parsed setting information.
      */
     public settingType GetSettingInformation(int settingIndex)
     {
         // The index must satisfy 0 <= settingIndex < SettingCount.
         if ((settingIndex <= -1) || (settingIndex >= this.SettingCount))
         {
             DUTException dutE = new DUTException("The requested setting index is out of range.");
             dutE.Log();
             throw dutE;
         }

         return (settingType)_settings.GetValueByIndex( settingIndex );
     }    

     /*
      * \brief Read the given register map from the specified text file and load into the in-memory map.
      *
      * \param registerMapFile - This is the full pathname of the text file to parse the register 
      *                          address and data values.
      *
      */
     public void ReadRegisterMapFile(string registerMapTextFile)
     {
         if (registerMapTextFile == null)
         {
             DUTException dutE = new DUTException("WriteRegisterMapTextFile: The register map text file string is null.");
             dutE.Log();
             throw dutE;
         }

         LogStatus("ReadRegisterMapFile - Putting the contents of " + registerMapTextFile + " in the current register map." );

         try
         {
            RegisterMap newMap = GenericReadRegisterMapTextFile(registerMapTextFile);

            if (this._connected)
            {
               // The file contents are sent to the chip first, and then the whole map is read
               // back. This way the in-memory map reflects what the hardware accepted rather than
               // the file text.
               this.WriteRAM(ref newMap);
               this.ReadRAM(ref _map); // reads in a fresh RegisterMap form the part.
            }
            else
            {
               // load the registers before returning
               for (int j = 0; j < newMap.Count; j++)
               {
                  this._map.SetRegister(newMap.Address(j), newMap.Register(j));
               }
            }
         }
         catch ( Exception e )
         {
             DUTException dutE = new DUTException("ReadRegisterMapFile: Cannot complete the file reading. " + e.Message);
             dutE.Log();
             throw dutE;
         }
     }

     /*
      * \brief Write the current in memory persondality contents to the given file.
      *
      * \param registerMapFile - The file name where the registers are to be written.
      */
     public virtual void WriteRegisterMapTextFile(string registerMapTextFile)
     {
        try
        {
           _map.WriteRegisterMapTextFile( registerMapTextFile );
        }
        catch ( Exception e )
        {
            DUTException dutE = new DUTException("WriteRegisterMapTextFile: Cannot complete the file writing. " + e.Message);
            dutE.Log();
            throw dutE;
        }
     }

     /*
     * \brief Get a new personality map from the device.
     *
     * The previous personality map is erased in the process.
     *
     * \exception - A DUTException is thrown if there is a problem getting the registers.
     */
     public void ReadAllRegisters()
     {
        LogStatus("ReadAllRegisters - Reading all the registers in the map from the device.");

        try
        {
           // When disconnected, this does nothing and the in-memory map is kept.
           if (_connected)
                ReadRAM(ref _map);
        }
        catch (Exception e)
        {
            DUTException dutE = new DUTException("ReadAllRegisters: Cannot access all the registers. " + e.Message);
            dutE.Log();
            throw dutE;
        }
    }

     /*
      * \brief Put all the registers in the current map to the device.
      *
      * \exception - A DUTException is thrown if there is a problem putting all the registers.
      */
     public void WriteAllRegisters()
     {
        LogStatus("WriteAllRegisters - Writing all the registers in the map to the device.");

         try
         {
            // When disconnected, this does nothing. The in-memory map is still the only copy.
            if (_connected)
                WriteRAM(ref _map);
	    }
        catch (Exception e)
        {
            DUTException dutE = new DUTException("WriteAllRegisters: Cannot access all the registers. " + e.Message);
            dutE.Log();
            throw dutE;
        }
    }
      
     /*
      * \brief Read a register value from the current map.
      *
      * \param address - The address of the register to be obtained.
      *
      * \exception - A DUTException is thrown if there is a problem getting the register.
      *
      * \return the contents of the register at the specified address.
      */
     public byte ReadInMemoryRegister(byte address)
     {
        try
        { 
           return _map.GetRegister(address);
        }
        catch ( Exception e )
        {
            DUTException dutE = new DUTException("ReadInMemoryRegister: Cannot access the register. " + e.Message);
            dutE.Log();
            throw dutE;
        }
    }

      
      
     /*
      * \brief Read a register value from the HW.
      *
      * \param address - The address of the register to be obtained.
      *
      * \exception - A DUTException is thrown if there is a problem getting the register.
      *
      * \return the contents of the register at the specified address.
      */
     public byte ReadRegister(byte address)
     {
        
        try 
        {
            if (_connected)
             {
               // Each single read opens and closes the device around one address. The value read
               // also refreshes the in-memory map.
               _dut.Open(_serialNumber, _slaveAddress);
                
               _dut.SetAddress(address); // Set the address to read from.
               _map.SetRegister(address, _dut.Read());
            } 
         
           // When disconnected, this returns the in-memory value without touching the hardware.
           return _map.GetRegister(address);
	    }
	    catch (Exception e)
	    {
            DUTException dutE = new DUTException("ReadRegister: Cannot access the register at " + address + " " + e.Message);
            dutE.Log();
            throw dutE;
        }
        finally
        {
           // This close matches the open above. It runs only when connected because the device is
           // not opened otherwise.
           if (_connected)
              _dut.Close();
       }
     }
     /*
     * \brief Stream a data value to the shared register space.
     *
     * \param address - The address of the register to be obtained.
     * \param data - The data for the address in the register map.
     *
     * \exception - A DUTException is thrown if there is a problem streaming a register.
     *
     */
     public void WriteRegister(byte address, byte data)
     {
        try
        {
            // The in-memory map is updated before the hardware write. If the write fails, memory
            // already holds the new value.
            _map.SetRegister( address, data );


             if (_connected)
             {
                 _dut.Open( _serialNumber, _slaveAddress );

                _dut.SetAddress( address );
                _dut.Write( data );
             }
           return;
	    }
        catch (Exception e)
        {
            DUTException dutE = new DUTException("WriteRegister: Cannot access the register at " + address + " " + e.Message);
            dutE.Log();
            throw dutE;
        }
        finally
        {
            if (_connected)
                _dut.Close();
        }
    }
     
     /*
      *
      * \brief This function reads all the registers into memory.
      *
      * \param The map to load.
      * 
      * \exception - A DUTException is thrown if there is a problem getting the registers.
      */
     protected void ReadRAM(ref RegisterMap map)
     {
        // The reads go into a clone so that a failed or suspicious read leaves the caller's map as
        // it was. The caller's map is replaced only at the end.
        RegisterMap readMap = map.Clone();

        byte readData;
        int numberOfEmptyRegisters = 0;
        int numberOfAllOnesRegisters = 0;

        try
        {
           this._dut.Open( this._serialNumber, this._slaveAddress );

            for(int j = 0; j < readMap.Count; j++)
            {
               this._dut.SetAddress(readMap.Address(j));
               readMap.SetRegister( readMap.Address(j), _dut.Read() );
            }
        }
        catch ( Exception e )
        {
           // Rethrowing with "throw e" resets the stack trace. The finally block still closes the
           // device before the exception leaves this method.
           throw e;
        }
        finally
        { 
            _dut.Close(); // make sure the resource gets closed
        }

         // This checks in case the clock is asleep
        for (int j = 0; j < readMap.Count; j++)
        {
            readData = readMap.Register(j);
            if (readData == 0)
                numberOfEmptyRegisters++;

            if (readData == 0xFF)
                numberOfAllOnesRegisters++;
        }
        if (numberOfEmptyRegisters == readMap.Count)
           throw new CommunicationException("Error while trying to read from the RAM. All the data returned from the map is zeros. Check that the device or the MCU is in a valid state, is connected, or has power. The current register map is not updated; re-read for new data.");

        if (numberOfAllOnesRegisters == readMap.Count)
           throw new CommunicationException("Error while trying to read from the RAM. All the data returned from the map is ones. Check that the device or the MCU is in a valid state, is connected, or has power. The current register map is not updated; re-read for new data.");

        // The caller's reference is replaced only after both sanity checks pass.
        map = readMap.Clone(); // Set the RAM contents to be saved just in case it is asked for down the line.
     }

      
     /*
      * \brief This function streams the entire personality to the chip.
      *
      * \param map The map to stream
      *
      * \exception - A DUTException is thrown if there is a problem setting the registers.
      */
     protected void WriteRAM(ref RegisterMap map)
     {
        byte addr, data;

        try
        {
           this._dut.Open( this._serialNumber, this._slaveAddress );
           
           // loop and set each register.
           for(int j=0; j < map.Count; j++)
           {
               addr = map.Address(j);
               data = map.Register(j);

               this._dut.SetAddress(addr);
               this._dut.Write(data);
           }
        }
        catch ( Exception e )
        {
           throw e;
        }
        finally
        { 
            this._dut.Close(); // make sure the resource gets closed
        }
      }

      /*
       * \brief Load a formatted text file containing a register map
       *
       * Format of the text file shall be:
       *
       * <REGISTER ADDRESS, REGISTER DATA>
       *
       * For example
       *
       * 10,  1Fh
       * 15,  08h  
       *
       * \exceptions CommunicationException, FormatException, ArgumentOutOfRangeException, OverFlowException
       *
       * \return A map
       *
       * \note You as a power-user are responsible for running the validation utility on these streamlets. You can also use the Graphic User Interface
       * in this correct register streamlets.
       */
      public static RegisterMap GenericReadRegisterMapTextFile(string fileName)
      {
        if (!File.Exists(fileName))
        {
            throw new CommunicationException("ReadRegisterMapFile: Error in reading the file because the file does not exist. file name = " + fileName);
        }

        // The StreamReader opened here is closed by the overload it is passed to.
        return GenericReadRegisterMapTextFile(new StreamReader(fileName));
      }

      public static RegisterMap GenericReadRegisterMapTextFile(StreamReader fileStream )
      {
        StreamReader streamReader = null;
        String line = "";
        int lineNumber = 1;
        ArrayList lines = new ArrayList();
        String[] parsedLine = null, removeComment = null;

        ArrayList register = new ArrayList();
        ArrayList values = new ArrayList();

        int i = 0;

        RegisterMap map;
        // Open file and parse the lines.
        try
        {
           streamReader = fileStream;
 
           while (true)
           {
              // Every line is read into memory first so the file is closed before parsing begins.
              // The caller's StreamReader is always closed, even on failure.
              line = streamReader.ReadLine();
            
              if (line == null)
                 break;

              line = line.Trim();

              lines.Add(line);
              lineNumber++;
           }
        }
        catch ( IOException exception )
        {
            throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the input file. line number = " + lineNumber + " line = " + line + " Details: " + exception.Message);
        }
        finally
        {
           if (streamReader != null )
            streamReader.Close();
        }

        // Now get the register addresses and values in hex representation
        removeComment = null;
        parsedLine = null;

        register = new ArrayList();
        values = new ArrayList();

        line = "";

        i = 0;


        // walk through the parsed lines fields and fill in the map

        try
        {
           // lineNumber is counted from 0 here, while the reading loop above counts from 1. The
           // line numbers in these messages are therefore zero-based.
           for (lineNumber = 0; lineNumber < lines.Count; lineNumber++)
           {
              line = (string)lines[lineNumber];
              // Anything after "#" is a comment. A line that is blank or holds only a comment
              // leaves an empty first part and is skipped.
              removeComment = Regex.Split((string)lines[lineNumber], "#");

              if (removeComment[0].Length > 0)
              {
                 // Only "address, value" with exactly one comma is accepted, so a trailing comma
                 // or a third field is an error.
                 parsedLine = Regex.Split(removeComment[0], ",");
                 if (parsedLine.Length != 2)
                 {
                     throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the file. There are not two elements on the current line. line number = " + lineNumber + " number of elements = " + parsedLine.Length + " line = " + line);
                 }
                 // The address is parsed as decimal and must fit in 0 to 255. Values outside that
                 // range raise OverflowException, which is reported below.
                 register.Add(Byte.Parse(parsedLine[0])); // Address is in decimal
                 // The value must carry an "h" suffix. Only the text before the first "h" is
                 // parsed as hex. Example: " 1Fh" becomes 0x1F.
                 i = parsedLine[1].IndexOf("h");
                 if (i > -1)
                 {
                    values.Add(Byte.Parse(parsedLine[1].Substring(0, i), NumberStyles.HexNumber));
                 }
                 else
                 {
                     throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the file. The hex number was not formatted correctly. line number = " + lineNumber );
                 }
              }
           }
        }
        catch (ArgumentOutOfRangeException exception)
        {
            throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the input file because one of the lines contains data that is not in hex format. line number = " + lineNumber + " line = " + line + " Details: " + exception.Message);
        }
        catch (FormatException exception)
        {
            throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the input file because one of the lines is not formatted correctly. line number = " + lineNumber + " line = " + line + " Details: " + exception.Message);
        }
        catch (OverflowException exception)
        {
            throw new CommunicationException("GenericReadRegisterMapTextFile: Error while reading the input file because one of the lines has a number that is less than zero or greater than " + byte.MaxValue + ". line number = " + lineNumber + " line = " + line + " Details: " + exception.Message);
        }


        // A file that repeats an address passes both parsed entries to AddRegister in file order.
        map = new RegisterMap(false);

        // Load all the fields into the registerMap class

        for (int j = 0; j < register.Count; j++)
        {
            map.AddRegister((byte)register[j], (byte)values[j]);
        }

        return map;
      }


      /*
       * \brief Read the value of a setting
       *
       * \param The name of the setting
       *
       * \exception - A DUTException is thrown if the setting is not valid for the camera.
       *
       * \return An unsigned value for the value of the setting
       */
     public ulong ReadSetting(string settingName)
     {
         ulong settingValue = 0;

         if (settingName == null)
         {
             DUTException dutE = new DUTException("ReadSetting: Cannot access the requested register because the settingName is null.");
             dutE.Log();
             throw dutE;
         }

         settingName = settingName.ToLower();

         if ( _settings.ContainsKey( settingName ) )
         {
            try 
            {
                byte register, mask;
                settingType setting = (settingType)_settings.GetValueByKey(settingName);
                int currentValue;

                for (int j = 0; j < setting.registerCount; j++)
                {
                    registerType reg = setting.GetregisterAt(j);
                    register = ReadRegister((byte)reg.addr.Value);
                    mask = (byte)reg.mask.Value;
                    // Bits outside the mask are dropped, then the field is shifted down to bit 0.
                    // Example: register 0xB4, mask 0x3C, startBit 2 gives (0xB4 & 0x3C) >> 2 =
                    // 0x0D.
                    currentValue = (register & mask) >> reg.startBit.Value;

                    // shift to the right bit lsb, can be seen as a scalar boost
                    settingValue += (ulong)(currentValue << reg.lsb.Value);
                }

                return settingValue; 
            }
            catch (Exception e )
            {
                DUTException dutE = new DUTException("ReadSetting: Cannot read the setting " + settingName + " " + e.Message);
                dutE.Log();
                throw dutE;
            }
         }
         else
         {
            DUTException dutE = new DUTException("ReadSetting: Cannot access the requested register " + settingName );
            dutE.Log();
            throw dutE;
         }
    }

    /*
     * \brief Write a setting to a new value
     *
     * \param The name of the setting
     * \param The new value for the settinga.
     *
     *
     * \exception - A DUTException is thrown if the setting is not valid for the camera.
     */
     public void WriteSetting(string settingName, ulong settingValue)
     {
         if (settingName == null)
         {
             DUTException dutE = new DUTException("WriteSetting: Cannot access the requested register because the settingName is null.");
             dutE.Log();
             throw dutE;
         }

         settingName = settingName.ToLower();

         if ( _settings.ContainsKey( settingName ) )
         {
            try 
            {
                settingType setting = (settingType)_settings.GetValueByKey(settingName);

                // Read-only settings are refused before any register is read or written.
                if ( setting.readOnly2.BoolValue() )
                {
                    DUTException dutE = new DUTException("WriteSetting: The requested setting cannot be written because it is read-only");
                    dutE.Log();
                    throw dutE;
                }

                // The limit is 2^numberOfBits - 1 and is compared as a double. Example: with 6
                // bits, 63 is accepted and 64 is rejected before any register is touched.
                if( settingValue > Math.Pow( 2,setting.numberOfBits.Value )-1 )
                {
                   DUTException dutE = new DUTException("WriteSetting: The new setting value is too large for " + settingName);
                   dutE.Log();
                   throw dutE;
                }

                for (int j = 0; j < setting.registerCount; j++)
                {
                   registerType reg = setting.GetregisterAt(j);

                   // Every register is read before it is written so that bits outside the mask
                   // keep their hardware value. When disconnected, this reads the in-memory copy
                   // instead.
                   var currentValue = ReadRegister((byte)reg.addr.Value);

                   var mask = (byte)reg.mask.Value;

                   // scale the settingValue, lsb can be viewed as a boost that is not needed.
                   // shift to the new start bit.
                   // mask
                   var scaledSettingValue = (settingValue >> (reg.lsb.Value)) << reg.startBit.Value & mask;
                
                   // clear the value where the mask is, then OR the new value
                   int newSettingValue = (byte)(~mask & currentValue) + (byte)scaledSettingValue;

                   // Write the register.
                   WriteRegister( (byte)reg.addr.Value, (byte)newSettingValue );
                }


                if (setting.selfClearing.BoolValue())
                {
                    for (int j = 0; j < setting.registerCount; j++)
                    {
                        this.ReadRegister((byte)setting.GetregisterAt(j).addr.Value);
                    }
                }
                return; 
            }
            catch (Exception e )
            {
                DUTException dutE = new DUTException("WriteSetting: Cannot write the setting " + settingName + " " + e.Message);
                dutE.Log();
                throw dutE;
            }
         }
         else
         {
            DUTException dutE = new DUTException("WriteSetting: Cannot access the requested register " + settingName );
            dutE.Log();
            throw dutE;
         }
    }


    protected void RaiseSendStatusMessageEvent(string message)
    {
        // The event is raised only when at least one handler is attached.
        SendStatusMessageEventHandler handler = this.SendStatusMessage;
        if (handler != null)
            handler(message);
    }
    }
}
