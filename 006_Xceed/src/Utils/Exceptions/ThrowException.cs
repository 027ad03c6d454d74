/*
 * Static helpers that each build and throw one exception type from the given arguments, so none of
 * them returns normally. The private constructor prevents instances.
 */
using System;

namespace Xceed.Utils.Exceptions
{
	internal class ThrowException
	{
		// Prevent instances
		private ThrowException()
		{
		}

        public static void ThrowArgumentException( string message, string paramName, Exception innerExcept )
        {
            throw new ArgumentException( message, paramName, innerExcept );
        }

        public static void ThrowArgumentOutOfRangeException( string paramName, object value, string message )
        {
            throw new ArgumentOutOfRangeException( paramName, value, message );
        }

        /// <summary>
        /// Throws a System.ComponentModel.LicenseException for the given type and instance.
        /// </summary>
        public static void ThrowLicenseException( Type type, object instance, string message )
        {
            throw new System.ComponentModel.LicenseException( type, instance, message );
        }
	}
}
