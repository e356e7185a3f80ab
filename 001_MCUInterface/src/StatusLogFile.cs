/*
 * Appends timestamped lines to a single text log file shared by the whole process through static
 * state. Every method does nothing until SetLogFileName has given a non-empty name and
 * EnableLogging is true. Each write opens the file, writes one line and closes it. An IOException
 * is printed to the console instead of being thrown.
 */
using System;
using System.IO;

namespace MCUInterface
{
    public class StatusLogFile
    {
        /// <summary>
        /// Empty by default, which keeps logging off even when EnableLogging is true.
        /// </summary>
        static string LogFileName = "";
        public static bool EnableLogging = false;

        /// <summary>
        /// Only null is rejected; an empty name is accepted and simply disables writing.
        /// </summary>
        public static void SetLogFileName(string fileName)
        {
            
            if(fileName != null)
            {
                LogFileName = fileName;             
            }
            else
            {
                throw new ArgumentException("The file name for the log text file is not valid.");
            }
        }

        public static void WriteLine(string message)
        {
            if ( (LogFileName.Length == 0) || !EnableLogging)
            {
                //do not write to the log file if there is no name
                return;
            }

            StreamWriter textFile = null;
            DateTime dateTime = DateTime.Now;

            try
            {
                textFile = new StreamWriter(LogFileName, true);
                // Each line starts with the local date and time, then a comma before the message.
                textFile.WriteLine(dateTime.ToShortDateString() + " " + dateTime.ToLongTimeString() + "," + message);
            }
            catch (IOException err)
            {
                Console.WriteLine("Cannot write the log file: " + err.Message);
            }
            finally
            {
                if (textFile != null)
                {
                    textFile.Close();
                }
            }
        }

        public static void WriteLine(Exception ex)
        {
            if ((LogFileName.Length == 0) || !EnableLogging)
            {
                //do not write to the log file if there is no name
                return;
            }

            StreamWriter textFile = null;
            DateTime dateTime = DateTime.Now;

            try
            {
                textFile = new StreamWriter(LogFileName, true);
                // The stack trace is appended directly after the message with no separator.
                textFile.WriteLine(dateTime.ToShortDateString() + " " + dateTime.ToLongTimeString() + "," + ex.Message + ex.StackTrace);
            }
            catch (IOException err)
            {
                Console.WriteLine("Cannot write the log file: " + err.Message);
            }
            finally
            {
                if (textFile != null)
                {
                    textFile.Close();
                }
            }
        }

        /// <summary>
        /// Writes each byte as two hex digits followed by a space: bytes 0x20, 0x05 and 0xA0 give
        /// "20 05 A0 ".
        /// </summary>
        public static void WriteLine(string commandType, byte[] packet)
        {

            if ((LogFileName.Length == 0) || !EnableLogging)
            {
                //do not write to the log file if there is no name or it is nto enabled
                return;
            }

            StreamWriter textFile = null;
            DateTime dateTime = DateTime.Now;

            try
            {
                textFile = new StreamWriter(LogFileName, true);
                textFile.Write(dateTime.ToShortDateString() + " " + dateTime.ToLongTimeString() + ",Command " + commandType + ": ");

                for (int index = 0; index < packet.Length; index++)
                {
                    textFile.Write(packet[index].ToString("X").PadLeft(2, '0') + " ");
                }

                textFile.WriteLine();
            }
            catch (IOException err)
            {
                Console.WriteLine("Cannot write the log file: " + err.Message);
            }
            finally
            {
                if (textFile != null)
                {
                    textFile.Close();
                }
            }
        }

        /// <summary>
        /// Opening with append set to false truncates the file to empty; like the writes, it is
        /// skipped when logging is off or no name is set.
        /// </summary>
        public static void ClearLogFile()
        {
            if ((LogFileName.Length == 0) || !EnableLogging)
            {
                //do not write to the log file if there is no name
                return;
            }

            StreamWriter textFile = null;

            try
            {
                textFile = new StreamWriter(LogFileName, false);
                textFile.Write("");                
            }
            catch (IOException err)
            {
                Console.WriteLine("Cannot write the log file: " + err.Message);
            }
            finally
            {
                if (textFile != null)
                {
                    textFile.Close();
                }
            }
        }
    }
}
