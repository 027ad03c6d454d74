/*
 * Three drawing modes, 0 to 2, with prLBLine at 0 as the default value.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("D18617A7-4164-42D0-9AA4-C4EEC37365A3")]
    public enum eLineBox
    {
        prLBLine = 0,
        prLBBox = 1,
        prLBBoxFill = 2
    }
}
