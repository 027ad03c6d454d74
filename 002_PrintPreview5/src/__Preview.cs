/*
 * Declares a COM dispatch interface with three parameterless methods, each reached through
 * IDispatch by its DispId rather than by a vtable slot.
 */
namespace PrintPreview5
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("454BB97F-4E8A-4929-9CC3-D108A38573C7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __Preview
    {
        /// <summary>
        /// DispIds 1, 2 and 3 are what the COM side matches on, so they must not change or repeat.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CustomButtonClick();
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PrintComplete();
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PrintCancel();
    }
}
