/*
 * Talks to a USB microcontroller board through the USBXpress library. One of the Open overloads
 * finds and opens a device and stores its handle and number. Each command method then builds a
 * packet whose first byte is an opcode, logs it, and passes it to DoATransaction.
 * PerformUSBCommunication writes the packet and polls the receive queue until the expected reply
 * length is present. It then reads the reply, flushes both buffers, and treats a nonzero first
 * reply byte as an error from the board. Every command method requires an open connection, and
 * Close releases the handle.
 */
using System;
using System.Collections.Generic;
using System.Threading;

namespace MCUInterface
{
    public class F32xMCUCommunication
    {
        /// <summary>
        /// Sent as the second packet byte of a DUT command to choose the bus the board uses to
        /// reach the DUT.
        /// </summary>
        public enum CommunicationModeType
        {
            SingleWire = 0,
            SPI = 1,
            I2C  = 2
        }

        //opcodes
        const byte OP_CODE_COMMUNICATE_WITH_DUT    = 0x20;
        const byte OP_CODE_COMMUNICATE_WITH_SLAVE_DEVICE = 0x21;
        const byte OP_CODE_SET_DIGITAL_BITS   = 0x40;
        const byte OP_CODE_CLEAR_DIGITAL_BITS = 0x41;
        const byte OP_CODE_TOGGLE_DIGITAL_BITS = 0x42;
        const byte OP_CODE_WRITE_DIGITAL_PORT = 0x43;
        const byte OP_CODE_QUERY_DIGITAL_PORT = 0x44;
        const byte OP_CODE_QUERY_ANALOG_VOLTAGE = 0x60;
        const byte OP_CODE_QUERY_MICROCODE_VERSION = 128;
        const byte OP_CODE_SET_ANALOG_MUX = 0x61;

        //receive queue status reported when data is ready
        const int SI_RX_READY = 2;

        //communication settings
        uint _handle;
        /// <summary>
        /// Set only after a successful SI_Open; every command method checks it first.
        /// </summary>
        bool _opened;
        CommunicationModeType _mode;
        /// <summary>
        /// Index of the opened device, kept so ResetUSBCommunication can reopen the same device.
        /// </summary>
        uint _device_number;

        /// <summary>
        /// Values are passed as the option argument to SI_GetProductString, so their numbers select
        /// which device string is returned.
        /// </summary>
        public enum ConnectedControllerStringOption
        {
            SerialNumber = 0,
            Description = 1,
            VendorID = 2,
            ProductID = 3
        }

        public F32xMCUCommunication()
        {
            // 0xFF marks a handle that was never opened; Close skips SI_Close for this value.
            _handle = Convert.ToUInt32(0xFF);
            _opened = false;
            _mode = CommunicationModeType.SingleWire;
        }

        public uint Handle
        {
            get { return _handle; }
        }

        public bool Opened
        {
            get { return _opened; }
        }

        public CommunicationModeType CommunicationWithDUTMode
        {
            get { return _mode; }
            set { _mode = value; }
        }

        //shared routine to open communication
        private void ConfigureAndOpen(int deviceNumber)
        {
            // Read and write timeouts of 5000 ms are set before the device is opened.
            int status = USBXpress.SI_SetTimeouts(5000, 5000);

            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, "Open: SI_SetTimeouts failed. Details: " + USBXpress.GetUSBXpressError(status));
            }

            try
            {
                // A negative deviceNumber makes Convert.ToUInt32 throw OverflowException, which is
                // reported as a CommunicationException with the last status.
                status = USBXpress.SI_Open(Convert.ToUInt32(deviceNumber), ref _handle);
                if (status != USBXpress.SI_SUCCESS)
                {
                    throw new CommunicationException(status, "Open: SI_Open failed. Details: " + USBXpress.GetUSBXpressError(status));
                }
                _device_number = Convert.ToUInt32(deviceNumber);                     
            }
            catch (OverflowException err)
            {
                throw new CommunicationException(status, "Open: Device number cannot be cast to an unsigned integer! Details: " + err.Message);
            }

            // _opened becomes true only after every step above has succeeded.
            _opened = true;
        }

        //opens communication via a device number
        public void Open(int deviceNumber)
        {
            // Device numbers are zero-based indices into the connected devices, as passed to
            // SI_Open.
            uint numDevices = 0;
            int status = USBXpress.SI_GetNumDevices(ref numDevices);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException("Open: there are no connected USB devices.");
            }

            if ( (numDevices == 0) || (numDevices < deviceNumber) )
            {
                throw new CommunicationException("Open: this device number is invalid. Either there are no devices connected or the device number is too large.");
            }

            ConfigureAndOpen(deviceNumber);      
            return;
        }

        //opens communication by searching for a serial number, description, vendor id, or product ID
        public void Open(string mcuIdentifier, ConnectedControllerStringOption searchOption)
        {
            // Null and empty identifiers are rejected; an empty string would match every device in
            // the substring search below.
            if (mcuIdentifier == null)
            {
                throw new CommunicationException("Open: this identifier to search for is invalid.");
            }

            if (mcuIdentifier.Length == 0)
            {
                throw new CommunicationException("Open: this identifier to search for is invalid.");
            }

            int index = 0;
            bool found = false;

            //get a list of the connected controllers
            string[] controllersList = GetConnectedUSBXpressControllers(searchOption);
            if (controllersList == null)
            {
                throw new CommunicationException("Open:  there are no connected USB devices.");
            }

            //search the list for the requested device
            for (index = 0; index < controllersList.Length; index++ )
            {
                // Matching is by substring and ignores case, so the first device whose string
                // contains mcuIdentifier is opened: with strings "ABC123" and "XYZ123", identifier
                // "123" opens index 0.
                found = controllersList[index].ToLower().IndexOf(mcuIdentifier.ToLower()) > -1;
                if (found) break;
            }

            //if device was found then open it
            if (found)
            {
                // index is the loop position at the break, which is used as the device number
                // because the list is built in device order.
                ConfigureAndOpen(index);
            }
            //if the device not found, throw the exception
            else
            {
                throw new CommunicationException("Open: the requested device is not connected to the PC. requested device = " + mcuIdentifier);
            }
        }

        //generic open message that attempts to open the controller via serial number, description, vendor ID or product ID
        public void Open(string mcuIdentifier)
        {
            // Tries serial number, then description, then product ID, then vendor ID. Only the
            // not-connected error moves on to the next option; it is recognized by the text
            // "requested device" in its message. Any other failure is rethrown at once, and the
            // error from the last attempt propagates.
            try
            {
                Open(mcuIdentifier, ConnectedControllerStringOption.SerialNumber);
                return;
            }
            catch (CommunicationException err)
            {
                if (err.Message.IndexOf("requested device") < 0) throw err;
            }

            try
            {
                Open(mcuIdentifier, ConnectedControllerStringOption.Description);
                return;
            }
            catch (CommunicationException err)
            {
                if (err.Message.IndexOf("requested device") < 0) throw err;
            }

            try
            {
                Open(mcuIdentifier, ConnectedControllerStringOption.ProductID);
                return;
            }
            catch (CommunicationException err)
            {
                if (err.Message.IndexOf("requested device") < 0) throw err;
            }

            Open(mcuIdentifier, ConnectedControllerStringOption.VendorID);
        }

        public static string[] GetConnectedUSBXpressControllers()
        {
            // Shorthand that lists devices by serial number.
            return GetConnectedUSBXpressControllers(ConnectedControllerStringOption.SerialNumber);
        }

        //this routine returns a list of the connected USBXpress controllers
        public static string[] GetConnectedUSBXpressControllers(ConnectedControllerStringOption searchOption)
        {
            // Returns null rather than an empty array when no device is counted or when reading
            // any device string fails, so callers must check for null.
            uint numControllers = 0;
            int status = USBXpress.SI_GetNumDevices(ref numControllers);

            if (numControllers == 0)
            {
                return null;
            }

            //get the controller identifiers
            byte[] controllerIDBuffer = new byte[USBXpress.SI_MAX_DEVICE_STRLEN];
            string[] controllerIDs = new string[numControllers];
            for (uint idCount = 0; idCount < numControllers; idCount++)
            {
                // The same buffer is reused for every device; ConvertToString turns each fill into
                // a string before the next call overwrites it.
                status = USBXpress.SI_GetProductString(idCount, ref controllerIDBuffer[0], (uint)searchOption);

                if (status != USBXpress.SI_SUCCESS)
                {
                    return null;
                }

                controllerIDs[idCount] = USBXpress.ConvertToString(controllerIDBuffer);
            }

            return controllerIDs;
        }

        //communicate through the MCU to the DUT
        public byte[] CommunicateWithDUT(byte command, byte data, int timeout_ms)
        {
            return CommunicateWithDUT(command, data, null, timeout_ms);
        }

        /// <summary>
        /// Packet layout is opcode, mode, command, data, then up to 28 optional bytes, so at most
        /// 32 bytes go out. Two reply bytes are expected, the first being the board's status byte.
        /// </summary>
        public byte[] CommunicateWithDUT(byte command, byte data, byte[] optionalPacket, int timeout_ms)
        {
            if (!_opened) throw new CommunicationException("CommunicateWithDUT: USB device is not opened.");
            byte[] packet;
            if (optionalPacket == null)
            {
                packet = new byte[4];
            }
            else
            {
                if (optionalPacket.Length > 28)
                {
                    throw new CommunicationException("CommunicateWithDUT: the data length for the DUT is too large. maximum size = 28 attempted size = " + (4 + optionalPacket.Length).ToString() );
                }
                packet = new byte[4 + optionalPacket.Length];

                optionalPacket.CopyTo(packet, 4);
            }

            //create the packet to send to 
            packet[0] = OP_CODE_COMMUNICATE_WITH_DUT;  //opcode
            packet[1] = (byte)_mode;                   //communication mode 
            packet[2] = command;                       //register address
            packet[3] = data;

            StatusLogFile.WriteLine("Communicate with DUT", packet);
            return DoATransaction(ref packet, 2, "CommunicateWithDUT", timeout_ms);            
        }


        /// <summary>
        /// The header gives slave address, bytes to write and bytes to read, followed by up to 28
        /// bytes for the slave. The reply is one status byte plus the requested bytes, so asking
        /// for 3 bytes reads 4.
        /// </summary>
        public byte[] CommunicateWithSlaveDevice(byte slaveAddress, ref byte[] slaveDataPacket, byte numberOfBytesToReceiveFromSlave, int timeout_ms)
        {
            if (!_opened) throw new CommunicationException("CommunicateWithSlaveDevice: USB device is not opened.");

            byte numberOfBytesToSend = 0;
            // A bare 4-byte header is sent when slaveDataPacket is null, with a write count of 0.
            byte[] packet = new byte[4];           

            if (slaveDataPacket != null)
            {
                if (slaveDataPacket.Length > 28)
                {
                    throw new CommunicationException("CommunicateWithSlaveDevice: the data length for the DUT is too large. maximum size = 28 attempted size = " + (4 + slaveDataPacket.Length).ToString());
                }
                numberOfBytesToSend = (byte)slaveDataPacket.Length;
                packet = new byte[4 + numberOfBytesToSend];
                slaveDataPacket.CopyTo(packet, 4);
            }

            //create the packet to send to 
            packet[0] = OP_CODE_COMMUNICATE_WITH_SLAVE_DEVICE;  //opcode
            packet[1] = slaveAddress;                           //slave address
            packet[2] = numberOfBytesToSend;                    //number of bytes to write to slave
            packet[3] = numberOfBytesToReceiveFromSlave;        //number of bytes to receive from slave

            StatusLogFile.WriteLine("Communicate with Slave Device", packet);
            return DoATransaction(ref packet, numberOfBytesToReceiveFromSlave + 1, "CommunicateWithSlaveDevice", timeout_ms);   //add extra byte for returned error code
        }


        /// <summary>
        /// Each argument is a bit mask for one of five ports; a 6-byte reply is expected, with a
        /// 100 ms wait.
        /// </summary>
        public byte[] SetDigitalBits(byte port0Mask, byte port1Mask, byte port2Mask, byte port3Mask, byte port4Mask)
        {
            if (!_opened) throw new CommunicationException("SetDigitalBits: USB device is not opened.");
            byte[] packet = new byte[6];
            packet[0] = OP_CODE_SET_DIGITAL_BITS;
            packet[1] = port0Mask;
            packet[2] = port1Mask;
            packet[3] = port2Mask;
            packet[4] = port3Mask;
            packet[5] = port4Mask;
            StatusLogFile.WriteLine("Set Digital Bits", packet);
            return DoATransaction(ref packet, 6, "SetDigitalBits", 100);
        }

        /// <summary>
        /// Same packet layout as SetDigitalBits, with the clear opcode.
        /// </summary>
        public byte[] ClearDigitalBits(byte port0Mask, byte port1Mask, byte port2Mask, byte port3Mask, byte port4Mask)
        {
            if (!_opened) throw new CommunicationException("ClearDigitalBits: USB device is not opened.");
            byte[] packet = new byte[6];
            packet[0] = OP_CODE_CLEAR_DIGITAL_BITS;
            packet[1] = port0Mask;
            packet[2] = port1Mask;
            packet[3] = port2Mask;
            packet[4] = port3Mask;
            packet[5] = port4Mask;
            StatusLogFile.WriteLine("Clear Digital Bits", packet);
            return DoATransaction(ref packet, 6, "ClearDigitalBits", 100);
        }

        /// <summary>
        /// Same packet layout again, with the toggle opcode.
        /// </summary>
        public byte[] ToggleDigitalBits(byte port0Mask, byte port1Mask, byte port2Mask, byte port3Mask, byte port4Mask)
        {
            if (!_opened) throw new CommunicationException("ToggleDigitalBits: USB device is not opened.");
            byte[] packet = new byte[6];
            packet[0] = OP_CODE_TOGGLE_DIGITAL_BITS;
            packet[1] = port0Mask;
            packet[2] = port1Mask;
            packet[3] = port2Mask;
            packet[4] = port3Mask;
            packet[5] = port4Mask;
            StatusLogFile.WriteLine("Toggle Digital Bits", packet);
            return DoATransaction(ref packet, 6, "ToggleDigitalBits", 100);
        }

        public enum PortNumberType
        {
            Port0 = 0,
            Port1 = 1,
            Port2 = 2,
            Port3 = 3,
            Port4 = 4
        }

        /// <summary>
        /// The second reply byte is compared with portData, and any difference throws, so the write
        /// is checked against the port state the board reports back.
        /// </summary>
        public byte[] WriteDigitalIOPort(PortNumberType portNumber, byte portData)
        {
            if (!_opened) throw new CommunicationException("WriteDigitalIOPort: USB device is not opened.");
            byte[] packet = new byte[3];
            packet[0] = OP_CODE_WRITE_DIGITAL_PORT;
            packet[1] = (byte) portNumber;
            packet[2] = portData;
            StatusLogFile.WriteLine("Write Digital IO Port", packet);

            byte[] returnedData = DoATransaction(ref packet, 2, "WriteDigitalIOPort", 100);
            if (returnedData[1] != portData)
            {
                throw new CommunicationException("WriteDigitalIOPort: The returned port state does not equal the input port state. input = " + portData.ToString("X") + "h return = " + returnedData[1].ToString("X") + "h");
            }

            return returnedData;
        }

        /// <summary>
        /// The third packet byte stays 0, and the two-byte reply is returned as is, status byte
        /// first.
        /// </summary>
        public byte[] QueryDigitalIOPort(PortNumberType portNumber)
        {
            if (!_opened) throw new CommunicationException("QueryDigitalIOPort: USB device is not opened.");
            byte[] packet = new byte[3];
            packet[0] = OP_CODE_QUERY_DIGITAL_PORT;
            packet[1] = (byte)portNumber;
            StatusLogFile.WriteLine("Query Digital IO Port", packet);
            return DoATransaction(ref packet, 2, "QueryDigitalIOPort", 100);             
        }

        /// <summary>
        /// Only the status byte is read back.
        /// </summary>
        public byte[] SetAnalogMUX(byte positiveMux, byte negativeMux)
        {
            if (!_opened) throw new CommunicationException("SetAnalogMUX: USB device is not opened.");
            byte[] packet = new byte[3];
            packet[0] = OP_CODE_SET_ANALOG_MUX;
            packet[1] = positiveMux;
            packet[2] = negativeMux;
            StatusLogFile.WriteLine("Set Analog MUX", packet);
            return DoATransaction(ref packet, 1, "SetAnalogMUX", 100);
        }

        /// <summary>
        /// Returns the raw three-byte reply, status byte first; converting the remaining two bytes
        /// is left to the caller.
        /// </summary>
        public byte[] QueryAnalogVoltage()
        {
            if (!_opened) throw new CommunicationException("QueryAnalogVoltage: USB device is not opened.");
            byte[] packet = new byte[1];
            packet[0] = OP_CODE_QUERY_ANALOG_VOLTAGE;
            StatusLogFile.WriteLine("Query Analog Voltage", packet);
            return DoATransaction(ref packet, 3, "QueryAnalogVoltage", 100);
        }

        /// <summary>
        /// Byte 1 is the whole part, and the two nibbles of byte 2 are read as two decimal digits:
        /// bytes 2 and 0x35 give 2 + 3 * 0.1 + 5 * 0.01 = 2.35.
        /// </summary>
        public double QueryMicrocodeVersion()
        {
            if (!_opened) throw new CommunicationException("QueryMicrocodeVersion: USB device is not opened.");
            byte[] packet = new byte[1];
            packet[0] = OP_CODE_QUERY_MICROCODE_VERSION;
            StatusLogFile.WriteLine("Query Microcode Version", packet);
            byte[] returnPacket = DoATransaction(ref packet, 3, "QueryMicrocodeVersion", 100);

            double version = (double)returnPacket[1];
            version += (((double) ((returnPacket[2] & 0xF0) >> 4)) * (0.1) + (returnPacket[2] & 0xF) * (0.01));
            return version;
        }

        //performa a USB transaction
        public byte[] DoUSBTransaction(byte[] packet, int numBytesToRead, int timeout_ms)
        {
            // Sends a caller-built packet with the same retry and error rules as the command
            // methods.
            return DoATransaction(ref packet, numBytesToRead, "DoUSBTransaction", timeout_ms);
        }

        //helper function to handle USB errors and close/re-open communication when problems occur
        private void ResetUSBCommunication(string methodName)
        {
            int status = 0;
            // _opened is cleared first, so a failed reopen leaves the object marked closed. After
            // reopening the same device number, both buffers are flushed to drop leftover bytes
            // from the failed exchange.
            _opened = false;

            status = USBXpress.SI_Close(_handle);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_Close failed when attempting to reset USB communication. Details: " + USBXpress.GetUSBXpressError(status));
            }

            status = USBXpress.SI_Open(_device_number, ref _handle);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_Open failed when attempting to reset USB communication. Details: " + USBXpress.GetUSBXpressError(status));
            }
            _opened = true;

            status = USBXpress.SI_FlushBuffers(_handle, 1, 1);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_FlushBuffers failed when attempting to reset USB communication. Details: " + USBXpress.GetUSBXpressError(status));
            }
        }

        //performs communication through the USBXpress DLL
        private byte[] PerformUSBCommunication(ref byte[] packet, int numBytesToRead, string methodName, int timeout_ms)
        {           
            // numBytesToRead is also passed by reference to SI_Read and afterwards holds the count
            // actually read, so numBytesAttemptedToRead keeps the original value for the error
            // message.
            uint queueStatus = 0;
            uint numBytesInQueue = 0;
            int numBytesWritten = 0;
            int numBytesAttemptedToRead = numBytesToRead;
            int status = 0;
            byte[] incomingPacket = new byte[numBytesToRead];

            if (numBytesToRead < 0)
            {
                throw new CommunicationException(methodName + ": the number of bytes to read for the status from the MCU cannot be negative");
            }               
   
            status = USBXpress.SI_Write(_handle, ref packet[0], packet.Length, ref numBytesWritten, 0);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_Write failed. number of bytes attempted = " + packet.Length.ToString() + " number of bytes written = " + numBytesWritten.ToString() + " Details: " + USBXpress.GetUSBXpressError(status));
            }            

            //assume at this point numBytesToRead is non-negative value
            //read in the first return byte of the incoming reading. Data errors could cause an invalid read and system hang if timeout is
            //not used.
            if (timeout_ms > 0)
            {
                // With a positive timeout, the queue is polled up to timeout_ms times with a 1 ms
                // sleep between checks, until it reports ready and holds at least the expected
                // byte count. With 0 or less, the read is issued without waiting.
                int count = 0;
                for (count = 0; count < timeout_ms; count++)
                {
                    status = USBXpress.SI_CheckRXQueue(_handle, ref numBytesInQueue, ref queueStatus);

                    if (status != USBXpress.SI_SUCCESS)
                    {
                        throw new CommunicationException(status, methodName + ": SI_CheckRXQueue failed. Details: " + USBXpress.GetUSBXpressError(status));
                    }

                    if ((Convert.ToInt32(queueStatus) == SI_RX_READY) && (numBytesInQueue >= numBytesToRead))
                    {
                        break;
                    }

                    Thread.Sleep(1);
                }

                // Checked after the loop, so running out of polls raises a timeout error that
                // carries the queue state.
                if ((Convert.ToInt32(queueStatus) != SI_RX_READY) || (numBytesInQueue < numBytesToRead))
                {
                    throw new CommunicationException(status, methodName + ": Timeout occured waiting for data from the MCU to be ready: timeout(ms) = " + timeout_ms.ToString() + "Num bytes in RX queue = "
                                                           + numBytesInQueue.ToString() + "Num Bytes Expected = " + numBytesToRead.ToString() + "Queus Status = " + queueStatus.ToString());                    
                }
            }

            // Reads the reply into incomingPacket, then both buffers are flushed so stray bytes
            // cannot shift the next reply.
            status = USBXpress.SI_Read(_handle, ref incomingPacket[0], incomingPacket.Length, ref numBytesToRead, 0);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_Read failed. number of bytes attempted = " + numBytesAttemptedToRead.ToString() + " number of bytes read = " + numBytesToRead.ToString() + " Details: " + USBXpress.GetUSBXpressError(status));
            }

            //clear the out going buffer
            status = USBXpress.SI_FlushBuffers(_handle, 1, 1);
            if (status != USBXpress.SI_SUCCESS)
            {
                throw new CommunicationException(status, methodName + ": SI_FlushBuffers failed after the read. Details: " + USBXpress.GetUSBXpressError(status));
            }
            
            // The first reply byte is the board's status: 0 means success. Anything else becomes a
            // CommunicationException whose Status is that byte and whose message contains ": data
            // return failed.". DoATransaction uses that text to skip the retry.
            if (incomingPacket[0] != 0)
            {
                throw new CommunicationException(incomingPacket[0], methodName + ": data return failed. error code from DUT = " + incomingPacket[0].ToString("X") + "h");
            }

            return incomingPacket;
        }

        //perform a USB transaction, close and reopen communications if it fails
        //this gets rid of any leftover bytes so communication can resume after failing
        private byte[] DoATransaction(ref byte[] packet, int numBytesToRead, string methodName, int timeout_ms)
        {
            // A USB failure triggers one close, reopen and resend; an error status returned by the
            // MCU propagates at once. A second failure propagates. The packet is sent again, so the
            // board may receive the command twice.
            byte[] returnPacket;
            try
            {
                returnPacket = PerformUSBCommunication(ref packet, numBytesToRead, methodName, timeout_ms);
            }
            catch (Exception err)
            {
                // Board-reported errors are recognized by their message text and rethrown
                // unchanged. Every other exception, including timeouts and non-communication
                // exceptions, triggers the reset and one resend.
                if ((err is CommunicationException) && (err.Message.IndexOf(": data return failed.") > -1)) throw;
                //reset the USB communication and try again
                ResetUSBCommunication(methodName);
                // Errors from this second attempt, or from the reset itself, go to the caller.
                returnPacket = PerformUSBCommunication(ref packet, numBytesToRead, methodName, timeout_ms);
            }

            return returnPacket;
        }

        //
        // Purpose: To close the handle to the MCU
        // Inputs:  None
        // Outputs: None
        // Dependencies: None
        //
        public void Close()
        {
            // Skips SI_Close for the never-opened marker 0xFF and for uint.MaxValue; the SI_Close
            // status is ignored, and the object is marked closed either way.
            if ((_handle != uint.MaxValue) && (_handle != 0xFF))
            {
                USBXpress.SI_Close(_handle);
            }
            _opened = false;
        }
    }
}
