/*
 * Page number styles: 0 for Arabic and 1 for Roman numerals.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("908F2A3D-D32C-49B0-ACB6-BD34DFAF35D9")]
    public enum ePageNoType
    {
        prPTArabic = 0,
        prPTRoman = 1
    }
}
