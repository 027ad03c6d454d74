/*
 * Leading modes numbered 1 to 3. No member is 0, so default(eLeadingType) names none.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("F4233262-DB75-4B10-9404-E6F374932EF8")]
    public enum eLeadingType
    {
        prLTPercent = 1,
        prLTAbsolute = 2,
        prLTIncrement = 3
    }
}
