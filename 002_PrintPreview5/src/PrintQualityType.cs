/*
 * Interop enum of print quality presets, stored as negative values.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("1BD3A68B-64A8-48B0-9DE4-9E8AFE72B641")]
    public enum PrintQualityType
    {
        /// <summary>
        /// Each preset is a negative number, from -1 for draft to -4 for high.
        /// </summary>
        prPQDraft = -1,
        prPQLow = -2,
        prPQMedium = -3,
        prPQHigh = -4
    }
}
