/*
 * Five stepping modes numbered 0 to 4; prASNone, at 0, is also the default value.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("C7D0D7D0-37F9-4156-921A-8681F8844814")]
    public enum eAutoStep
    {
        prASNone = 0,
        prASLine = 1,
        prASPage = 2,
        prASInside = 3,
        prASCopypage = 4
    }
}
