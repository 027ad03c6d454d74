/*
 * Four text alignment values, numbered 0 to 3, passed to COM as integers.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("B5153CD8-C4EA-4EAB-9FFA-006129C47F95")]
    public enum eAlignType
    {
        prALLeft = 0,
        prALRight = 1,
        prALCenter = 2,
        prALJustify = 3
    }
}
