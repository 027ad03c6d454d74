/*
 * Exception type for license-key errors, derived from ApplicationException. Its constructors take
 * nothing (a fixed message about reading the license key), a message, a message with an inner
 * exception, or a LicenseErrorCode whose invariant-culture text becomes the message.
 */
using System;

namespace Xceed.Utils.Licensing
{
    /// <summary>
    /// License Manager exception
    /// </summary>
    internal class XceedLicenseManagerException : System.ApplicationException
    {
        public XceedLicenseManagerException()
            : base( "Error reading the license key" )
        {
        }

        public XceedLicenseManagerException( string message )
            : base( message )
        {
        }

        public XceedLicenseManagerException( string message, System.Exception inner )
            : base( message, inner )
        {
        }

        public XceedLicenseManagerException( LicenseErrorCode errorCode )
            : base( errorCode.ToString( System.Globalization.CultureInfo.InvariantCulture ) )
        {

        }
    }
}
