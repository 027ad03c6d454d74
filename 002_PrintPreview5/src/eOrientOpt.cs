/*
 * Portrait and landscape reuse eOrientation's values 1 and 2, and prOOAsIs adds 3.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A07560C6-9169-4932-A595-9AC82FD7CBD0")]
    public enum eOrientOpt
    {
        prOOAsIs = 3,
        prOOPortrait = 1,
        prOOLandscape = 2
    }
}
