/*
 * Two arrow style values, 0 and 1, passed to COM as integers.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("9188380C-8C6F-4429-A530-D8575A0689E0")]
    public enum eArrowType
    {
        prARSharp = 0,
        prARAngle = 1
    }
}
