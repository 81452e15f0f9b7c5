/*
 * Exception type for licensing failures that carry a user-facing message.
 */
using System;

namespace LicenseManager
{
    public class LicenseException : Exception
    {
        public LicenseException(string message, Exception innerException)
            : base(message, innerException)
        {
        }
    }
}
