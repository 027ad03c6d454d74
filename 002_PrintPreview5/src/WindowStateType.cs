/*
 * Three states numbered 0, 1 and 2 implicitly in declared order.
 */
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    [Guid("1AC635B7-3FE5-4202-AFA3-7A49934AB11B")]
    public enum WindowStateType
    {
        prNormal,
        prMinimized,
        prMaximized
    }
}
