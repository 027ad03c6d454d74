/*
 * Interop enum of preview zoom presets, all stored as negative numbers.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("8CCF7AB8-8F68-41AA-9DC0-1C980267440C")]
    public enum ZoomType
    {
        /// <summary>
        /// Default is -1, like prOTDefault; the named fits go down to -4.
        /// </summary>
        prZMDefault = -1,
        prZMPageWidth = -2,
        prZMWholePage = -3,
        prZMTwoPages = -4
    }
}
