using System;

namespace CysaTro.Common
{
    /// <summary>
    /// Represents the response of a business method to the caller method
    /// </summary>
    public class Errors
    {
        private string _strErrorMessage;
        private bool _booSuccess;
        private int _affectedRows;
        private Exception _objException;

        public Errors()
        {

        }

        /// <summary>
        /// Identifies the error message of an operation
        /// </summary>
        public string Message
        {
            get
            {
                return _strErrorMessage;
            }
            set
            {
                _strErrorMessage = value;
            }
        }

        public Exception Exception
        {
            get
            {
                return _objException;
            }
            set
            {
                _objException = value;
            }
        }

        /// <summary>
        /// Identifies whether the response was found successful or not by the caller method
        /// </summary>
        public bool Success
        {
            get
            {
                return _booSuccess;
            }
            set
            {
                _booSuccess = value;
            }
        }

        /// <summary>
        /// Identifies the number of rows affected. 
        /// </summary>
        public int AffectedRows
        {
            get
            {
                return _affectedRows;
            }
            set
            {
                _affectedRows = value;
            }
        }
    }
}
