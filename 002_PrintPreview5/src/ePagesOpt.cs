/*
 * Page selection options numbered 1 to 4. None is 0, so the default value is unnamed.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("75A55428-24AC-409D-AF7C-B3DB6ADECCCA")]
    public enum ePagesOpt
    {
        prPOAll = 1,
        prPOCurrent = 2,
        prPORange = 3,
        prPOOddEven = 4
    }
}
