/*
 * Paper bin numbers, with prBNDefault at -1 and gaps where 5 and 6 have no member.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("FEFA75E7-9D6C-4A92-8F6D-306BDAA0E104")]
    public enum ePaperBin
    {
        prBNDefault = -1,
        prBNUpper = 1,
        prBNLower = 2,
        prBNMiddle = 3,
        prBNManual = 4,
        prBNAuto = 7
    }
}
