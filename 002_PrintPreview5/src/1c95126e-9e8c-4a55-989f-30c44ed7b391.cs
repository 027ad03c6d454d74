using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrintPreview5
{
    [Guid("1BD3A68B-64A8-48B0-9DE4-9E8AFE72B641")]
    public enum PrintQualityType
    {
        /// <summary>
        /// Quality values are negative so that a positive number can stand for a resolution instead
        /// of a named level.
        /// </summary>
        prPQDraft = -1,
        prPQLow = -2,
        prPQMedium = -3,
        prPQHigh = -4
    }

    [Guid("C8206BA1-CE15-4676-889F-C54ED9865434")]
    public enum PrinterScaleType
    {
        /// <summary>
        /// These numbers match the VBA ScaleMode constants for the same units, so they must not be
        /// renumbered.
        /// </summary>
        prTwip = 1,
        prInch = 5,
        prMillimeter = 6,
        prCentimeter = 7
    }

    [Guid("DE44E4E9-4C1F-48CE-A3A2-E5526FEB7BBF")]
    public enum SortType
    {
        prNone,
        prAscending,
        prDescending
    }

    [Guid("78A72C76-FCB0-42DE-95DC-193EF58FF887")]
    public enum VertAlignType
    {
        prTop,
        prBottom
    }

    [Guid("1AC635B7-3FE5-4202-AFA3-7A49934AB11B")]
    public enum WindowStateType
    {
        prNormal,
        prMinimized,
        prMaximized
    }

    [Guid("8CCF7AB8-8F68-41AA-9DC0-1C980267440C")]
    public enum ZoomType
    {
        /// <summary>
        /// Zoom presets are negative so that positive values stay free for a plain zoom percentage.
        /// </summary>
        prZMDefault = -1,
        prZMPageWidth = -2,
        prZMWholePage = -3,
        prZMTwoPages = -4
    }
    /// <summary>
    /// Member order and DispIds must match the component's type library, since calls are bound by
    /// vtable slot and dispatch id; reordering or renumbering members breaks the calls.
    /// </summary>
    [ComImport, Guid("9BA96AB7-A247-4886-9A19-58CBF710F67D"), TypeLibType(4304)]
    public interface _FastCollection : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        void Clone([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection aCol);

        /// <summary>
        /// Key, Before and After are optional; omitted values are passed as missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        void Add([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Item, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string Key, [Optional, In, Out, MarshalAs(UnmanagedType.Struct)] ref object Before, [Optional, In, Out, MarshalAs(UnmanagedType.Struct)] ref object After);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        int IndexFromKey([In, MarshalAs(UnmanagedType.BStr)] string Key);
        /// <summary>
        /// get_Item, let_Item and set_Item all share DispId 0, the default member, so callers reach
        /// them by indexing the object; let assigns a value and set assigns an object reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(512)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Item([In, MarshalAs(UnmanagedType.Struct)] object Key);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(512), DispId(0)]
        void let_Item([In, MarshalAs(UnmanagedType.Struct)] object Key, [In, MarshalAs(UnmanagedType.Struct)] object p1);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(512)]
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
        /// DispId -4 is the COM enumerator slot; the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, so foreach over this interface works only while that
        /// DispId and marshaler stay as they are.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(64), DispId(-4)]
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
