/*
 * Eight barcode kinds numbered 0 to 7. The integer, not the name, is what the COM side receives.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("17CB928C-9E93-49A6-93D5-AF352022598A")]
    public enum eBarCodeType
    {
        prBCCodaBar = 0,
        prBCCode39 = 1,
        prBCEAN8 = 2,
        prBCEAN13 = 3,
        prBCITF = 4,
        prBCPostNet = 5,
        prBCUPCA = 6,
        prBCUPCE = 7
    }
}
