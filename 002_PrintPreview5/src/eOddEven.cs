/*
 * Values 1 to 3 with no 0 member, so default(eOddEven) matches no name.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("9E125312-0347-4547-9395-F0BF8E7BEFA1")]
    public enum eOddEven
    {
        prOEOdd = 1,
        prOEEven = 2,
        prOEBoth = 3
    }
}
