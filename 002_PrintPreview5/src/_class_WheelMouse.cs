/*
 * Declares the COM interface through which Hook is called. Without an InterfaceType attribute, the
 * runtime treats it as dual.
 */
namespace PrintPreview5
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("0293DCCF-DF3E-4C23-9B14-C908EF032E77")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _class_WheelMouse
    {
        /// <summary>
        /// hWnd is passed by reference in both directions, so any change the callee makes is copied
        /// back.
        /// </summary>
        [DispId(1610809347)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Hook([In, Out] ref int hWnd);
    }
}
