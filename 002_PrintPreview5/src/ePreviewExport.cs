/*
 * Export formats as OR-able bit flags where bit 8 is unused. prELAll, 255, sets every low-byte
 * bit, and prELRTF|prELPDF gives 0x22.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("891A0292-54FC-4AF3-8543-9C5F44E892AA")]
    public enum ePreviewExport
    {
        prELAll = 255,
        prELStructured = 1,
        prELRTF = 2,
        prELHTML = 4,
        prELText = 0x10,
        prELPDF = 0x20,
        prELBitmap = 0x40,
        prELJPEG = 0x80
    }
}
