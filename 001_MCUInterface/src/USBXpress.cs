using System;

using System.Runtime.InteropServices;
using System.Text;

namespace MCUInterface
{
	/// <summary>
	/// Thin P/Invoke layer over SiUSBXp.dll. Every function returns one of the SI_ status codes,
	/// and the ref byte parameters must point at the first element of a byte array large enough for
	/// the call.
	/// </summary>
	public class USBXpress
	{
		//--Flags that select what SI_GetProductString returns
		public const int SI_RETURN_SERIAL_NUMBER = 0x00;						// Retrieves the serial number from the device
		public const int SI_RETURN_DESCRIPTION = 0x01;							// Retrieves the description text from the device
		public const int SI_RETURN_VID = 0x02;									// Retrieves the VID from the device
		public const int SI_RETURN_PID = 0x03;									// Retrieves the PID from the device

		//--Our primary error codes that we may or may not use in a given application
		//	Timeout return codes are only valid if timeouts were not disabled in the DLL.  The Default is to enable timeouts.
		public const int SI_SUCCESS = 0x00;										// Return status code for success on DLL call
		public const int SI_DEVICE_NOT_FOUND = 0xFF;							// Return status code for device not found on DLL call 
		public const int SI_INVALID_HANDLE = 0x01;								// Return status code for invalid handle
		public const int SI_READ_ERROR = 0x02;									// Return status code for read error
		public const int SI_RX_QUEUE_NOT_READY = 0x03;							// Return status code if receive queue not ready
		public const int SI_WRITE_ERROR = 0x04;									// Return status code for write error
		public const int SI_RESET_ERROR = 0x05;									// Return status code for reset error
		public const int SI_INVALID_PARAMETER = 0x06;							// Return status code for invalid parameter
		public const int SI_INVALID_REQUEST_LENGTH = 0x07;						// Return status code for invalid request length
		public const int SI_DEVICE_IO_FAILED = 0x08;							// Return status code for device I/O failed
		public const int SI_INVALID_BAUDRATE = 0x09;							// Return status code for invalid baud rate
		public const int SI_FUNCTION_NOT_SUPPORTED = 0x0A;						// Return status code for function not supported
		public const int SI_GLOBAL_DATA_ERROR = 0x0B;							// Return status code for global data error
		public const int SI_SYSTEM_ERROR_CODE = 0x0C;							// Return status code for system error
		public const int SI_READ_TIMED_OUT = 0x0D;								// Return status code for read timed out
		public const int SI_WRITE_TIMED_OUT = 0x0E;								// Return status code for write timed out

		// Modem Status codes used inside a command
		public const int SI_NO_OVERRUN = 0x00;									// Overrun has not occurred 
		/// <summary>
		/// Shares the value 0x00 with SI_NO_OVERRUN, so a queue status of zero alone does not say
		/// which state was meant.
		/// </summary>
		public const int SI_RX_EMPTY = 0x00;									// There is no data in the receive queue 
		public const int SI_RX_OVERRUN = 0x01;									// Overrun has occurred 
		public const int SI_RX_READY = 0x02;									// There is data in the receive queue

		// Misc constants used in the library
		public const int SI_MAX_DEVICE_STRLEN = 256;							// Maximum length of a device string, should always be 256
		/// <summary>
		/// Upper bound on dwBytesToRead for SI_Read; the buffer passed by ref must be at least as
		/// long as the count requested.
		/// </summary>
		public const int SI_MAX_READ_SIZE = 64 * 1024;							// Reads cannot exceed this size, as defined must be 64k == 65536
		/// <summary>
		/// Upper bound on dwBytesToWrite for SI_Write; larger payloads have to be split into
		/// several calls.
		/// </summary>
		public const int SI_MAX_WRITE_SIZE = 4 * 1024;							// Writes cannot exceed this size, as defined must be 4k == 4096

		//Device functions//

		//--Old functions maintained for backwards compatibility.  DO NOT USE in newly developed code!
		//--Please use the newer versions of the functions with Ex appended
		// int WINAPI SI_GetNumDevices (LPWORD lpwdNumDevices);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_GetNumDevices(ref UInt32 lpwdNumDevices);

		// int WINAPI SI_GetProductString(DWORD dwDeviceNum, LPVOID lpvDeviceString, DWORD dwFlags);
        [DllImport("SiUSBXp.Dll")]
        public static extern int SI_GetProductString(UInt32 dwDeviceNum, ref byte lpvDeviceString, UInt32 dwFlags);

		// int WINAPI SI_Open (DWORD dwDevice, HANDLE* cyHandle);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_Open(UInt32 dwDevice, ref UInt32 cyHandle);

		// int WINAPI SI_Close (HANDLE cyHandle);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_Close(UInt32 cyHandle);

		// int WINAPI SI_Read (HANDLE cyHandle,  LPVOID lpBuffer, DWORD dwBytesToRead,  LPDWORD lpdwBytesreturned, LPOVERLAPPED lpOverlapped);
        [DllImport("SiUSBXp.Dll")]
        public static extern int SI_Read(UInt32 cyHandle, ref byte lpBuffer, Int32 dwBytesToRead, ref Int32 lpdwBytesreturned, Int32 lpOverlapped);

		// int WINAPI SI_Write (HANDLE cyHandle, LPVOID lpBuffer, DWORD dwBytesToWrite, LPDWORD lpdwBytesWritten, LPOVERLAPPED lpOverlapped);
        [DllImport("SiUSBXp.Dll")]
        public static extern int SI_Write(UInt32 cyHandle, ref byte lpBuffer, Int32 dwBytesToWrite, ref Int32 lpdwBytesWritten, Int32 lpOverlapped);

		// int WINAPI SI_SetTimeouts(DWORD dwReadTimeout, DWORD dwWriteTimeout);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_SetTimeouts(Int32 dwReadTimeout, Int32 dwWriteTimeout);

		// int WINAPI SI_GetTimeouts(LPDWORD lpdwReadTimeout, LPDWORD lpdwWriteTimeout);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_GetTimeouts(ref Int32 lpdwReadTimeout, ref Int32 lpdwWriteTimeout);

		// int WINAPI SI_CheckRXQueue (HANDLE cyHandle, LPDWORD lpdwNumBytesInQueue, LPDWORD lpdwQueueStatus);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_CheckRXQueue(UInt32 cyHandle, ref UInt32 lpdwNumBytesInQueue, ref UInt32 lpdwQueueStatus);

		// int WINAPI SI_FlushBuffers (HANDLE cyHandle, BYTE FlushTransmit, BYTE FlushReceive);
		[DllImport("SiUSBXp.Dll")]
		public static extern int SI_FlushBuffers(UInt32 cyHandle, Byte flushTransmit, Byte flushReceived);

		/// <summary>
		/// Decodes a fixed-size byte buffer filled by SI_GetProductString and returns only the text
		/// before the first NUL. If the buffer holds no NUL, IndexOf returns -1 and Substring
		/// throws, so callers must pass a buffer with room for the terminator (SI_MAX_DEVICE_STRLEN
		/// bytes).
		/// </summary>
		public static string ConvertToString(Byte[] str)
		{
			string strOut = Encoding.ASCII.GetString(str, 0, str.Length);
			// Each byte maps to one character, so the terminator's index in the string equals its
			// offset in the buffer.
			int iIndex = strOut.IndexOf("\0");
			return strOut.Substring(0, iIndex);
		}

		/// <summary>
		/// Maps a status code returned by any of the SI_ calls above to a readable message. The
		/// case labels are the SI_ status constants above.
		/// </summary>
		public static string GetUSBXpressError(int USBXpressStatus)
		{
			switch (USBXpressStatus)
			{
				case SI_SUCCESS:
					return "Success! No USBXpress error";
				case SI_DEVICE_NOT_FOUND:
					return "USBXpress error: Device not found.";
				case SI_INVALID_HANDLE:
					return "USBXpress error: Invalid handle.";
				case SI_READ_ERROR:
					return "USBXpress error: Read operation failed.";
				case SI_RX_QUEUE_NOT_READY:
					return "USBXpress error: There is no data available. The Receive queue is empty.";
				case SI_WRITE_ERROR:
					return "USBXpress error: Write operation failed.";
				case SI_RESET_ERROR:
					return "USBXpress error: Reset error.";
				case SI_INVALID_PARAMETER:
					return "USBXpress error: An invalid parameter was passed to a DLL function.";
				case SI_INVALID_REQUEST_LENGTH:
					return "USBXpress error: Invalid request length";
				case SI_DEVICE_IO_FAILED:
					return "USBXpress error: Device IO failed. The device may have been removed.";
				case SI_INVALID_BAUDRATE:
					return "USBXpress error: Invalid baud rate.";
				case SI_FUNCTION_NOT_SUPPORTED:
					return "USBXpress error: Function not supported for the specified device.";
				case SI_GLOBAL_DATA_ERROR:
					return "USBXpress error: Global data cannot be retrieved. Reload the DLL.";
				case SI_SYSTEM_ERROR_CODE:
					return "USBXpress error: System error in the operating system. See AN169 for more information on how to get the error information.";
				case SI_READ_TIMED_OUT:
					return "USBXpress error: Read timed out.";
				case SI_WRITE_TIMED_OUT:
					return "USBXpress error: Write timed out.";
			}
			// Reached for any code outside 0x00-0x0E and 0xFF.
			return "UXBXpress: Something is really, really wrong. This value should not be returned.";
		}
	}
}
