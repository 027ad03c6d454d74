/*
 * Interop enum of measurement units a printer's coordinates use.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("C8206BA1-CE15-4676-889F-C54ED9865434")]
    public enum PrinterScaleType
    {
        /// <summary>
        /// Only four units are named, so the values jump from 1 to 5.
        /// </summary>
        prTwip = 1,
        prInch = 5,
        prMillimeter = 6,
        prCentimeter = 7
    }
}
