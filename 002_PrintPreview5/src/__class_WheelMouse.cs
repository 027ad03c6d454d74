/*
 * Declares a COM dispatch interface whose two methods carry a pair of 16-bit coordinates.
 * class_WheelMouseClass names it as its event source, so these methods become that object's
 * events.
 */
namespace PrintPreview5
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("AA505057-2C99-42AE-B6B5-A8BC3435E7D8")]
    public interface __class_WheelMouse
    {
        /// <summary>
        /// Because X and Y are short, only coordinates from -32768 to 32767 can be passed.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp([In] short X, [In] short Y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void MouseDown([In] short X, [In] short Y);
    }
}
