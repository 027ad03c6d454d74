/*
 * Orientation values 1 and 2. No member is 0, so the default value is unnamed.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("21137312-5697-4F57-B8B3-4B5A84008EEC")]
    public enum eOrientation
    {
        prORPortrait = 1,
        prORLandscape = 2
    }
}
