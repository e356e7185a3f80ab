/*
 * Exception types that can write themselves to the status log; CommunicationException also carries
 * a numeric status.
 */
using System;

namespace MCUInterface
{
    public class LoggableException : Exception
    {
        public LoggableException() : base()
        {
        }

        public LoggableException(String message)
            : base(message)
        {
        }

        /// <summary>
        /// Writes the message and stack trace through StatusLogFile, which does nothing unless
        /// logging is enabled and a file name is set.
        /// </summary>
        public void Log()
        {
            StatusLogFile.WriteLine(this);
        }
    }

    public class CommunicationException : LoggableException
    {
        int _status;

        public CommunicationException()
            : base()
        {
            _status = 0;
        }

        public CommunicationException(int status)            
        {
            _status = status;
        }

        public CommunicationException(string message)
            : base(message)
        {
        }

        public CommunicationException(int status, string message)
            : base(message)
        {
            _status = status;
        }

        /// <summary>
        /// A USBXpress status code or the error byte returned by the MCU; 0 when no status was
        /// given.
        /// </summary>
        public int Status
        {
            get { return _status; }
        }
    }

    public class DUTException : LoggableException
    {
        public DUTException()
            : base()
        {
        }

        public DUTException(string message)
            : base(message)
        {
        }
    }
}
