/*
 * Line-drawing bit flags 1, 2, 4 and 0x10. prRLLineAround is 255, so it contains every other
 * member's bit.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("E1BA7EB3-8056-4263-80C6-7C19FA648BB6")]
    public enum eReportLines
    {
        prRLLineAround = 255,
        prRLLineBeforeCalc = 1,
        prRLLineAfterCalc = 2,
        prRLVerticalLines = 4,
        prRLHorizontalLines = 0x10
    }
}
