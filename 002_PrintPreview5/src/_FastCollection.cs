/*
 * Declares a COM-imported interface: the runtime forwards every call to an external COM object
 * rather than to managed code. Callers get such an object through COM interop and call its
 * members. Arguments cross as BSTRs, VARIANTs or interface pointers, as each MarshalAs says.
 * Extending IEnumerable lets a managed foreach walk the object through its DispId -4 enumerator.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrintPreview5
{
    /// <summary>
    /// The runtime matches a COM object to this interface by this Guid when casting, so changing it
    /// breaks every cast.
    /// </summary>
    [ComImport, Guid("9BA96AB7-A247-4886-9A19-58CBF710F67D"), TypeLibType(4304)]
    public interface _FastCollection : IEnumerable
    {
        /// <summary>
        /// In and Out on a ref parameter send the caller's Collection pointer and copy any pointer
        /// the callee sets back into the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        void Clone([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection aCol);

        /// <summary>
        /// Optional ref parameters may be omitted by callers; Key crosses as a BSTR, Before and
        /// After as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        void Add([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Item, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string Key, [Optional, In, Out, MarshalAs(UnmanagedType.Struct)] ref object Before, [Optional, In, Out, MarshalAs(UnmanagedType.Struct)] ref object After);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        int IndexFromKey([In, MarshalAs(UnmanagedType.BStr)] string Key);
        /// <summary>
        /// These three accessors share DispId 0, which makes Item the default member; let assigns a
        /// value and set assigns an object reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(TypeLibFuncFlags.FUiDefault)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Item([In, MarshalAs(UnmanagedType.Struct)] object Key);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(TypeLibFuncFlags.FUiDefault), DispId(0)]
        void let_Item([In, MarshalAs(UnmanagedType.Struct)] object Key, [In, MarshalAs(UnmanagedType.Struct)] object p1);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(TypeLibFuncFlags.FUiDefault)]
        void set_Item([In, MarshalAs(UnmanagedType.Struct)] object Key, [In, MarshalAs(UnmanagedType.Struct)] object p1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ItemByIndex([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030009)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ItemByKey([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Key);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        bool KeyExists([In, MarshalAs(UnmanagedType.BStr)] string Key);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000b)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Keys();

        /// <summary>
        /// DispId -4 is the enumerator slot; the custom marshaler wraps the returned COM enumerator
        /// as a managed IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000c)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Key);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        void RemoveByKey([In, MarshalAs(UnmanagedType.BStr)] string Key);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        void RemoveByIndex([In] int Index);
    }
}
