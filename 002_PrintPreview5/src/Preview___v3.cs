/*
 * Declares the early-bound COM view of a preview, drawing and report object, so that managed code
 * can call it through the runtime's interop layer instead of through late binding. A caller gets
 * an instance from COM and casts it to Preview___v3. Each call then goes through the vtable slot
 * that the member's place in the declaration order fixes, while the DispId on each member serves
 * IDispatch callers. Most arguments travel by reference with In and Out marshaling, strings as
 * BSTRs and loosely typed values as VARIANTs, so the COM side can write back into any ref
 * argument. The interface holds no state of its own.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using MSXML2;
using stdole;
using VBA;
using VBRUN;

namespace PrintPreview5
{
    /// <summary>
    /// The Guid is the interface ID used when a COM object is cast to this type. The runtime
    /// queries the object for exactly this ID, so changing it makes the cast fail with
    /// InvalidCastException. ComImport means there is no managed implementation. No InterfaceType
    /// attribute is given, so the interface is treated as dual: the IUnknown and IDispatch slots
    /// come first and every member below follows in declared order, which must never be reordered.
    /// FHidden only flags the interface as hidden for type-library browsers and does not affect
    /// calls.
    /// </summary>
    [Guid("95F9DC23-325F-488F-97F5-EA8FD10D59A3")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface Preview___v3
    {
        /// <summary>
        /// Both strings are passed as BSTRs by reference with In and Out, so the COM object may
        /// replace either one and the caller's variables receive the new text. The bool result is
        /// marshaled as a VARIANT_BOOL, the COM interop default for System.Boolean.
        /// </summary>
        [DispId(1610811106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Authorize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);
        /// <summary>
        /// RightToLeft is declared as a pair of methods rather than a C# property because its
        /// setter takes the value by reference, which a property setter cannot express. Both halves
        /// share one DispId. Here the setter comes first, and that order fixes the two vtable
        /// slots, so it must stay as written.
        /// </summary>
        [DispId(1745028833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_RightToLeft([In, Out] ref bool p0);
        /// <summary>
        /// Reads the value written through set_RightToLeft, under the same DispId. It comes after
        /// the setter in slot order.
        /// </summary>
        [DispId(1745028833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_RightToLeft();
        /// <summary>
        /// Window position setter that takes an int by reference, paired with
        /// get_TopPositionPreviewWindow under one DispId. Since the value is In and Out, a caller
        /// passing a variable can find it changed after the call.
        /// </summary>
        [DispId(1745028832)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_TopPositionPreviewWindow([In, Out] ref int p0);
        /// <summary>
        /// Returns the int stored under the same DispId as the setter above it.
        /// </summary>
        [DispId(1745028832)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_TopPositionPreviewWindow();
        /// <summary>
        /// Mirrors the top-position pair for the horizontal coordinate. Its DispId is one below the
        /// top-position pair, and it again declares the setter before the getter.
        /// </summary>
        [DispId(1745028831)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_LeftPositionPreviewWindow([In, Out] ref int p0);
        [DispId(1745028831)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_LeftPositionPreviewWindow();
        /// <summary>
        /// QuitAfterPrint keeps the set-then-get order with a by-reference bool. A bool passed by
        /// reference is marshaled as a VARIANT_BOOL pointer.
        /// </summary>
        [DispId(1745028830)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_QuitAfterPrint([In, Out] ref bool p0);
        [DispId(1745028830)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_QuitAfterPrint();
        /// <summary>
        /// ShowTrayIcon is the first true C# property here. Its setter is marked [param: In], so
        /// the value goes by value, and because get is declared before set, the getter takes the
        /// earlier vtable slot. Both accessors repeat the property's DispId.
        /// </summary>
        [DispId(1745028829)]
        bool ShowTrayIcon
        {
            [DispId(1745028829)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028829)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// OutputFile reverses the earlier pattern, with the getter declared before the setter.
        /// Each pair's own order is what fixes its slots, so the orders must not be normalised. The
        /// BSTR returned is turned into a managed string, and the marshaler frees the native copy.
        /// </summary>
        [DispId(1745028828)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_OutputFile();
        [DispId(1745028828)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_OutputFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// OutputType is an enum marshaled as its underlying integer. get_Output and set_Output
        /// share DispId 1745028827.
        /// </summary>
        [DispId(1745028827)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        OutputType get_Output();
        [DispId(1745028827)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_Output([In, Out] ref OutputType p0);
        /// <summary>
        /// Both parameters are optional and carry DefaultParameterValue, so EndDocument() with no
        /// arguments sends prOTDefault and prBNDefault. When an argument is omitted, the compiler
        /// passes a temporary by reference, so nothing the COM side writes back reaches the caller.
        /// A failing HRESULT from this or any other member surfaces as a COMException.
        /// </summary>
        [DispId(1610811107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void EndDocument([In, Out, DefaultParameterValue(OutputType.prOTDefault), Optional] ref OutputType ThisOutput, [In, Out, DefaultParameterValue(ePaperBin.prBNDefault), Optional] ref ePaperBin optPaperBin);
        /// <summary>
        /// The window state is read and set through WindowStateType. The getter precedes the setter
        /// here.
        /// </summary>
        [DispId(1745028826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        WindowStateType get_WindowState();
        [DispId(1745028826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_WindowState([In, Out] ref WindowStateType p0);
        /// <summary>
        /// A plain method with its own method DispId, not a property accessor. The LanguageType
        /// argument goes by reference like most arguments in this interface.
        /// </summary>
        [DispId(1610811108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetLanguage([In, Out] ref LanguageType Language);
        /// <summary>
        /// SetPrinter has its own DispId and is a separate slot from set_PrinterName below. The two
        /// are distinct members even though both take a printer name as a by-reference BSTR.
        /// </summary>
        [DispId(1610811109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetPrinter([In, Out, MarshalAs(UnmanagedType.BStr)] ref string PrinterName);
        /// <summary>
        /// The PrinterName getter and setter share DispId 1745028825. The getter comes first.
        /// </summary>
        [DispId(1745028825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrinterName();
        [DispId(1745028825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PrinterName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// PaperBin is an indexed property exposed as methods, because C# cannot declare a named
        /// property with a parameter. When pageName is omitted, the compiler supplies Type.Missing,
        /// which reaches COM as a VT_ERROR VARIANT holding DISP_E_PARAMNOTFOUND, the usual COM
        /// marker for a missing optional argument.
        /// </summary>
        [DispId(1745028824)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePaperBin get_PaperBin([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object pageName);
        /// <summary>
        /// The index pageName comes first and the new value p1 comes last. p1 is Optional with no
        /// DefaultParameterValue, so leaving it out sends default(ePaperBin), the enum's zero
        /// value, rather than a missing marker.
        /// </summary>
        [DispId(1745028824)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PaperBin([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object pageName, [In, Out, Optional] ref ePaperBin p1);
        /// <summary>
        /// Same indexed-property shape as PaperBin, with ePaperSize values under DispId 1745028823.
        /// </summary>
        [DispId(1745028823)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePaperSize get_PaperSize([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object pageName);
        /// <summary>
        /// As with set_PaperBin, an omitted p1 sends the zero value of ePaperSize, and an omitted
        /// pageName sends the missing-argument VARIANT.
        /// </summary>
        [DispId(1745028823)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PaperSize([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object pageName, [In, Out, Optional] ref ePaperSize p1);
        /// <summary>
        /// The PagesOpt, OddEven and OrientOpt pairs each put the setter before the getter and pass
        /// their enum by reference.
        /// </summary>
        [DispId(1745028822)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PagesOpt([In, Out] ref ePagesOpt p0);
        [DispId(1745028822)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePagesOpt get_PagesOpt();
        [DispId(1745028821)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_OddEven([In, Out] ref eOddEven p0);
        [DispId(1745028821)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        eOddEven get_OddEven();
        [DispId(1745028820)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_OrientOpt([In, Out] ref eOrientOpt p0);
        [DispId(1745028820)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        eOrientOpt get_OrientOpt();
        /// <summary>
        /// The page range is a BSTR passed by reference into the setter, and the getter returns a
        /// BSTR that the marshaler converts to a managed string.
        /// </summary>
        [DispId(1745028819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageRange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(1745028819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PageRange();
        /// <summary>
        /// A read-only float property: only a getter slot exists, so assigning to it does not
        /// compile. TwipsPerPixelY below follows with the next lower DispId.
        /// </summary>
        [DispId(1745028818)]
        float TwipsPerPixelX
        {
            [DispId(1745028818)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        [DispId(1745028817)]
        float TwipsPerPixelY
        {
            [DispId(1745028817)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// The text is sent by reference and an int comes back. The callee could alter the caller's
        /// string variable, because the parameter is In and Out.
        /// </summary>
        [DispId(1610811110)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int TextHeight([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        /// <summary>
        /// Same signature as TextHeight under the next DispId. The two are separate slots and must
        /// stay in this order.
        /// </summary>
        [DispId(1610811111)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int TextWidth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        /// <summary>
        /// A run of bool toggles declared as C# properties follows. Each has a getter then a setter
        /// with a by-value [param: In] value and its own DispId, counting down by one from
        /// 1745028816.
        /// </summary>
        [DispId(1745028816)]
        bool ShowPrintButton
        {
            [DispId(1745028816)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028816)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Same get-then-set property layout as ShowPrintButton, under DispId 1745028815.
        /// </summary>
        [DispId(1745028815)]
        bool ShowPrintDirectButton
        {
            [DispId(1745028815)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028815)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028814)]
        bool ShowFindButton
        {
            [DispId(1745028814)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028814)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028813)]
        bool ShowMailButton
        {
            [DispId(1745028813)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028813)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028812)]
        bool ShowZoomButton
        {
            [DispId(1745028812)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028812)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// ShowToolbar and ShowStatusBar continue the bool property run under DispIds 1745028811
        /// and 1745028810.
        /// </summary>
        [DispId(1745028811)]
        bool ShowToolbar
        {
            [DispId(1745028811)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028811)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028810)]
        bool ShowStatusBar
        {
            [DispId(1745028810)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028810)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// A read-only string property with only a getter slot. The returned BSTR becomes a managed
        /// string and the native copy is freed by the marshaler.
        /// </summary>
        [DispId(1745028809)]
        string Version
        {
            [DispId(1745028809)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// The ZoomType enum crosses as its underlying integer in both accessors.
        /// </summary>
        [DispId(1745028808)]
        ZoomType Zoom
        {
            [DispId(1745028808)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028808)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// ShowPrintToFile, ShowPrintOrientation, ShowPaperSizeSelection and ShowPrinterSetup
        /// continue the descending DispId run of get-then-set bool properties.
        /// </summary>
        [DispId(1745028807)]
        bool ShowPrintToFile
        {
            [DispId(1745028807)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028807)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028806)]
        bool ShowPrintOrientation
        {
            [DispId(1745028806)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028806)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028805)]
        bool ShowPaperSizeSelection
        {
            [DispId(1745028805)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028805)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028804)]
        bool ShowPrinterSetup
        {
            [DispId(1745028804)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028804)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Unlike the earlier string pairs, Caption is a real C# property. Its setter passes a BSTR
        /// by value ([param: In]), which the marshaler allocates for the call and frees afterwards,
        /// so nothing is written back.
        /// </summary>
        [DispId(1745028803)]
        string Caption
        {
            [DispId(1745028803)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028803)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Takes the ID by reference and returns a BSTR. It is a separate method from
        /// SetInterfaceText, not the getter half of a property, so each has its own method DispId.
        /// </summary>
        [DispId(1610811112)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetInterfaceText([In, Out] ref int Id);
        /// <summary>
        /// Sends both the ID and the text by reference. Either one could be written back into the
        /// caller's variables.
        /// </summary>
        [DispId(1610811113)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetInterfaceText([In, Out] ref int Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        /// <summary>
        /// Copies is a by-value int property, get then set.
        /// </summary>
        [DispId(1745028802)]
        int Copies
        {
            [DispId(1745028802)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028802)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// The CharsetType enum property sits under DispId 1745028801. The bool properties Modal
        /// and ShowStatusBarIcon follow with the next lower IDs.
        /// </summary>
        [DispId(1745028801)]
        CharsetType Charset
        {
            [DispId(1745028801)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028801)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028800)]
        bool Modal
        {
            [DispId(1745028800)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028800)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// ShowStatusBarIcon is a property and is distinct from the SetStatusBarIcon method further
        /// down, which has its own slot and takes a StdPicture.
        /// </summary>
        [DispId(1745028799)]
        bool ShowStatusBarIcon
        {
            [DispId(1745028799)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028799)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// AllowMouseToZoom, MouseWheel and ToolbarIE4 keep the descending bool property pattern.
        /// </summary>
        [DispId(1745028798)]
        bool AllowMouseToZoom
        {
            [DispId(1745028798)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028798)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028797)]
        bool MouseWheel
        {
            [DispId(1745028797)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028797)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028796)]
        bool ToolbarIE4
        {
            [DispId(1745028796)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028796)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// PrintQuality and ColorMode are enum-valued properties, passed by value in their setters.
        /// </summary>
        [DispId(1745028795)]
        PrintQualityType PrintQuality
        {
            [DispId(1745028795)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028795)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028794)]
        ColorModeType ColorMode
        {
            [DispId(1745028794)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028794)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// DeviceName, DriverName and Port are read-only string properties with getter slots only.
        /// Each returns a BSTR converted to a managed string.
        /// </summary>
        [DispId(1745028793)]
        string DeviceName
        {
            [DispId(1745028793)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1745028792)]
        string DriverName
        {
            [DispId(1745028792)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1745028791)]
        string Port
        {
            [DispId(1745028791)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// AllowPrinterDialog and DirectPrinting are get-then-set bool properties under consecutive
        /// descending DispIds.
        /// </summary>
        [DispId(1745028790)]
        bool AllowPrinterDialog
        {
            [DispId(1745028790)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028790)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028789)]
        bool DirectPrinting
        {
            [DispId(1745028789)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028789)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// ShowCopyClipboardButton and ShowCustomButton close this run of bool properties before
        /// the next methods.
        /// </summary>
        [DispId(1745028788)]
        bool ShowCopyClipboardButton
        {
            [DispId(1745028788)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028788)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028787)]
        bool ShowCustomButton
        {
            [DispId(1745028787)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028787)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Takes no arguments and returns nothing. The only signal back to managed code is the
        /// HRESULT, and a failing one is raised as a COMException.
        /// </summary>
        [DispId(1610811115)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GenerateCustomButton();
        /// <summary>
        /// Same no-argument shape as GenerateCustomButton, under the next method DispId.
        /// </summary>
        [DispId(1610811116)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GenerateEndPrint();
        [DispId(1610811117)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GeneratePrintCancel();
        /// <summary>
        /// The StdPicture travels as an interface pointer by reference, so the COM side could hand
        /// back a different picture object in the caller's variable.
        /// </summary>
        [DispId(1610811118)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetStatusBarIcon([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);
        /// <summary>
        /// Same by-reference StdPicture marshaling as SetStatusBarIcon, in its own slot.
        /// </summary>
        [DispId(1610811119)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetEMailFormPicture([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture bmp);
        /// <summary>
        /// A method named Icon whose parameter is also named Icon. It is distinct from IconFilename
        /// at the end, which takes a file name instead of a picture.
        /// </summary>
        [DispId(1610811120)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Icon([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);
        /// <summary>
        /// The ShowArrows property has get and set slots, like the other bool toggles.
        /// </summary>
        [DispId(1745028786)]
        bool ShowArrows
        {
            [DispId(1745028786)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028786)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// One of the few members whose arguments are [In] by value rather than by reference, so
        /// neither the scale nor the value can come back changed.
        /// </summary>
        [DispId(1610811125)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);
        /// <summary>
        /// The same by-value shape as ConvertToTwip, under the next method DispId.
        /// </summary>
        [DispId(1610811126)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);
        /// <summary>
        /// Sends a BSTR and a VBA Collection, both by reference, and returns a new BSTR. The
        /// Collection crosses as an interface pointer, so the callee works on the caller's
        /// collection object, not a copy.
        /// </summary>
        [DispId(1610811127)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Substitution([In, Out, MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection Params);
        /// <summary>
        /// PageWidth and PageHeight are int properties with setters that take the value by value.
        /// </summary>
        [DispId(1745028785)]
        int PageWidth
        {
            [DispId(1745028785)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028785)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028784)]
        int PageHeight
        {
            [DispId(1745028784)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028784)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Orientation returns to the method-pair form, with a by-reference eOrientation setter.
        /// Here the getter comes first.
        /// </summary>
        [DispId(1745028783)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        eOrientation get_Orientation();
        [DispId(1745028783)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_Orientation([In, Out] ref eOrientation p0);
        [DispId(1745028782)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_ShowPrintable();
        [DispId(1745028782)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_ShowPrintable([In, Out] ref bool p0);
        /// <summary>
        /// The ShowPrintableColor value is a plain int rather than the OLE_COLOR-aliased uint that
        /// the colour members further down use.
        /// </summary>
        [DispId(1745028781)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_ShowPrintableColor();
        [DispId(1745028781)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_ShowPrintableColor([In, Out] ref int p0);
        /// <summary>
        /// Six VARIANT parameters each become Type.Missing when omitted. vPageSize is an optional
        /// ePaperSize with no default, so omitting it sends the enum's zero value.
        /// AddPage(vMarginLeft: 720) therefore sends 720 as a VT_I4 VARIANT, five missing markers
        /// and 0 for the size. A BSTR is returned.
        /// </summary>
        [DispId(1610811128)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPage([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginLeft, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginRight, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginTop, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginBottom, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPHS, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        /// <summary>
        /// NewPage has the same six optional VARIANTs as AddPage but no page-size parameter, and it
        /// returns a BSTR.
        /// </summary>
        [DispId(1610811129)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string NewPage([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginLeft, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginRight, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginTop, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vMarginBottom, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPHS, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPFS);
        /// <summary>
        /// The ShowBorder method pair puts the getter first.
        /// </summary>
        [DispId(1745028780)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_ShowBorder();
        [DispId(1745028780)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_ShowBorder([In, Out] ref bool p0);
        /// <summary>
        /// Text is an object with DefaultParameterValue(""), so omitting it sends a string VARIANT,
        /// not the missing marker. vxPos and vyPos, which have no default, go as missing. Align
        /// defaults to prALLeft and etsStep to prASLine.
        /// </summary>
        [DispId(1610811130)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddTextAt([In, Out, MarshalAs(UnmanagedType.Struct), DefaultParameterValue(""), Optional] ref object Text, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vxPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vyPos, [In, Out, DefaultParameterValue(eAlignType.prALLeft), Optional] ref eAlignType Align, [In, Out, DefaultParameterValue(eAutoStep.prASLine), Optional] ref eAutoStep etsStep);
        /// <summary>
        /// CurrentFrame and CurrentPage are read and written as BSTR strings, not numbers.
        /// </summary>
        [DispId(1745028779)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentFrame();
        [DispId(1745028779)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_CurrentFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(1745028778)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentPage();
        [DispId(1745028778)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_CurrentPage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// CurrentX and CurrentY are int method pairs with getters first and by-reference setters.
        /// </summary>
        [DispId(1745028777)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_CurrentX();
        [DispId(1745028777)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_CurrentX([In, Out] ref int p0);
        [DispId(1745028776)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_CurrentY();
        [DispId(1745028776)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_CurrentY([In, Out] ref int p0);
        /// <summary>
        /// Takes a file name by reference and returns a BSTR.
        /// </summary>
        [DispId(1610811131)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RtfImport([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// sData is required. The four VARIANT positions and sizes after it go as missing when
        /// omitted. Because every argument is by reference, a literal string passed here is copied
        /// into a temporary first.
        /// </summary>
        [DispId(1610811132)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ParaText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vxPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vyPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vWidth, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vHeight);
        /// <summary>
        /// The margin getters return a VARIANT unboxed into object, so the managed type depends on
        /// what the COM side stored, for example int for VT_I4 or double for VT_R8. Callers should
        /// test the type before casting.
        /// </summary>
        [DispId(1745028775)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginLeft();
        /// <summary>
        /// The setter sends whatever is boxed in p0 as a VARIANT by reference. Passing 720 sends
        /// VT_I4 and passing 720.0 sends VT_R8.
        /// </summary>
        [DispId(1745028775)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageMarginLeft([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(1745028774)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginRight();
        [DispId(1745028774)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageMarginRight([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(1745028773)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginTop();
        [DispId(1745028773)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageMarginTop([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// PageInsideWidth and PageInsideHeight are read-only VARIANT properties. Only getter slots
        /// exist.
        /// </summary>
        [DispId(1745028772)]
        object PageInsideWidth
        {
            [DispId(1745028772)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        [DispId(1745028771)]
        object PageInsideHeight
        {
            [DispId(1745028771)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        /// <summary>
        /// The PageMarginBottom pair is declared after the PageInside properties, not beside the
        /// other margins. That position fixes its slots.
        /// </summary>
        [DispId(1745028770)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginBottom();
        [DispId(1745028770)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageMarginBottom([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// PageInsideLeft, Top, Right and Bottom are four read-only VARIANT getters under
        /// descending DispIds.
        /// </summary>
        [DispId(1745028769)]
        object PageInsideLeft
        {
            [DispId(1745028769)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        [DispId(1745028768)]
        object PageInsideTop
        {
            [DispId(1745028768)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        [DispId(1745028767)]
        object PageInsideRight
        {
            [DispId(1745028767)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        [DispId(1745028766)]
        object PageInsideBottom
        {
            [DispId(1745028766)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        /// <summary>
        /// Header and footer sizes use set-then-get VARIANT pairs, the reverse of the margin pairs
        /// above.
        /// </summary>
        [DispId(1745028765)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageHeaderSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(1745028765)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageHeaderSize();
        [DispId(1745028764)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageFooterSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(1745028764)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageFooterSize();
        /// <summary>
        /// The colour is a uint aliased to OLE_COLOR, a 32-bit value in 0x00BBGGRR order for RGB
        /// colours. For example, pure red is 0x000000FF, which is 255. Using uint keeps values with
        /// the high bit set within range.
        /// </summary>
        [DispId(1745028763)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BorderColor();
        [DispId(1745028763)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_BorderColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        /// <summary>
        /// PageNumberType is a method pair with the getter first and a by-reference ePageNoType
        /// setter.
        /// </summary>
        [DispId(1745028762)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePageNoType get_PageNumberType();
        [DispId(1745028762)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageNumberType([In, Out] ref ePageNoType p0);
        /// <summary>
        /// sText is required. Omitted positions go as missing VARIANTs, MaxPages defaults to false
        /// and Align to prALLeft.
        /// </summary>
        [DispId(1610811133)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddPageNumberAt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vxPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vyPos, [In, Out, DefaultParameterValue(false), Optional] ref bool MaxPages, [In, Out, DefaultParameterValue(eAlignType.prALLeft), Optional] ref eAlignType Align);
        /// <summary>
        /// bMaxpages defaults to false. Page and PageNumber have identical signatures, so only
        /// their order and DispIds tell them apart.
        /// </summary>
        [DispId(1610811134)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Page([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        [DispId(1610811135)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string PageNumber([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        /// <summary>
        /// FontSize is a VARIANT pair, so either an integer or a fractional size can be boxed into
        /// it.
        /// </summary>
        [DispId(1745028761)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_FontSize();
        [DispId(1745028761)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// FontBold, FontItalic, FontStrikethru and FontUnderline are bool method pairs, each with
        /// the getter first and a setter that takes the value by reference.
        /// </summary>
        [DispId(1745028760)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_FontBold();
        [DispId(1745028760)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontBold([In, Out] ref bool p0);
        [DispId(1745028759)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_FontItalic();
        [DispId(1745028759)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontItalic([In, Out] ref bool p0);
        [DispId(1745028758)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_FontStrikethru();
        [DispId(1745028758)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontStrikethru([In, Out] ref bool p0);
        [DispId(1745028757)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_FontUnderline();
        [DispId(1745028757)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontUnderline([In, Out] ref bool p0);
        /// <summary>
        /// FontName crosses as a BSTR in both halves.
        /// </summary>
        [DispId(1745028756)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FontName();
        [DispId(1745028756)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FontName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// DrawWidth is another VARIANT-typed pair, read as object and set through a by-reference
        /// VARIANT.
        /// </summary>
        [DispId(1745028755)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_DrawWidth();
        [DispId(1745028755)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_DrawWidth([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// The four coordinates are required VARIANTs. C# lets a COM call drop ref, so
        /// DrawLine(100, 200, 300, 400) boxes each int into a temporary VT_I4 VARIANT. lbLineBox
        /// defaults to prLBLine when omitted.
        /// </summary>
        [DispId(1610811136)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawLine([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, DefaultParameterValue(eLineBox.prLBLine), Optional] ref eLineBox lbLineBox);
        /// <summary>
        /// All three VARIANT arguments are required and the shape's result comes back as a BSTR.
        /// </summary>
        [DispId(1610811137)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawCircle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        /// <summary>
        /// Takes separate xRad and yRad VARIANTs where DrawCircle takes a single Radius.
        /// </summary>
        [DispId(1610811138)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawEllipse([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);
        /// <summary>
        /// One required VARIANT. A managed array boxed into it is marshaled as a VARIANT holding a
        /// SAFEARRAY.
        /// </summary>
        [DispId(1610811139)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPolygon([In, Out, MarshalAs(UnmanagedType.Struct)] ref object ply);
        /// <summary>
        /// Four corner coordinates plus Radius, all required VARIANTs.
        /// </summary>
        [DispId(1610811140)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawRoundRect([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        /// <summary>
        /// The picture is named by a BSTR and an eStoreType, both required, as are the positions.
        /// Width and height may be omitted and then go as missing.
        /// </summary>
        [DispId(1610811141)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPicture([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, [In, Out] ref eStoreType StoreType, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vWidth, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vHeight);
        /// <summary>
        /// Takes a StdPicture interface pointer instead of a string, otherwise the same position
        /// and optional size layout as DrawPicture.
        /// </summary>
        [DispId(1610811142)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPictureMemory([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture pix, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vWidth, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vHeight);
        /// <summary>
        /// vParam is required, but the position and size VARIANTs after it are optional.
        /// </summary>
        [DispId(1610811143)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawSymbol([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vSize);
        /// <summary>
        /// All eight arguments are required: two arrow types with their sizes, then the two end
        /// points.
        /// </summary>
        [DispId(1610811144)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArrow([In, Out] ref eArrowType atStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeStart, [In, Out] ref eArrowType atEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2);
        /// <summary>
        /// Two required VARIANT coordinates.
        /// </summary>
        [DispId(1610811145)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPSet([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);
        /// <summary>
        /// OldPage defaults to an empty BSTR when omitted.
        /// </summary>
        [DispId(1610811146)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPageTemplate([In, Out, MarshalAs(UnmanagedType.BStr), DefaultParameterValue(""), Optional] ref string OldPage);
        /// <summary>
        /// No arguments. The result is a BSTR converted to a managed string.
        /// </summary>
        [DispId(1610811147)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAllStyles();
        [DispId(1610811148)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ApplyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        /// <summary>
        /// Only Name is required. Each of the seven VARIANTs goes as missing when left out, so
        /// AddStyle("Head", FontSize: 14) sends 14 as VT_I4 and six missing markers.
        /// </summary>
        [DispId(1610811149)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object FontName, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object FontSize, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object Bold, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object Underline, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object Italic, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object ForeColor, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object BackColor);
        /// <summary>
        /// Style and Prop are BSTRs and NewValue is a VARIANT. All three are required and passed by
        /// reference.
        /// </summary>
        [DispId(1610811150)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ModifyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        /// <summary>
        /// Sends a file name and receives a BSTR.
        /// </summary>
        [DispId(1610811151)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string FileToString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// TextRotation is an int pair with a by-reference setter.
        /// </summary>
        [DispId(1745028754)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int get_TextRotation();
        [DispId(1745028754)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_TextRotation([In, Out] ref int p0);
        /// <summary>
        /// LeadingType is an enum and LeadingVal a double. Both pairs put the getter first.
        /// </summary>
        [DispId(1745028753)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        eLeadingType get_LeadingType();
        [DispId(1745028753)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_LeadingType([In, Out] ref eLeadingType p0);
        [DispId(1745028752)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        double get_LeadingVal();
        [DispId(1745028752)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_LeadingVal([In, Out] ref double p0);
        /// <summary>
        /// ADODB is written out in full because the file has no using for it. Both arguments are
        /// interface pointers passed by reference.
        /// </summary>
        [DispId(1610811152)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FormADO([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        /// <summary>
        /// The returned IXMLDOMDocument2 pointer is wrapped in a runtime callable wrapper, so the
        /// document stays a COM object that the caller holds.
        /// </summary>
        [DispId(1610811153)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MSXML2.IXMLDOMDocument2 ReadForm([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// All four arguments are required. The Collection and XML document go as interface
        /// pointers, and the start coordinates go as VARIANTs.
        /// </summary>
        [DispId(1610811154)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FormDisplay([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colParam, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yStart);
        /// <summary>
        /// DocInfoSet sends two BSTRs and DocInfoGet below returns one. They are separate methods,
        /// not a property pair.
        /// </summary>
        [DispId(1610811155)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DocInfoSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Value);
        [DispId(1610811156)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DocInfoGet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item);
        /// <summary>
        /// Three required BSTRs and a BSTR result.
        /// </summary>
        [DispId(1610811157)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddReference([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Page, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Frame, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Element);
        /// <summary>
        /// The Export methods each take one BSTR path by reference and return nothing. Success or
        /// failure shows only through the HRESULT, and a failure is raised as a COMException.
        /// </summary>
        [DispId(1610811158)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportBMP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(1610811159)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportJPG([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(1610811160)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportHTML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(1610811161)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportPDF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(1610811162)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(1610811163)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ExportText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        /// <summary>
        /// bAddCheckDigit is an optional bool with no default, so leaving it out sends false. The
        /// bar code type and text are required.
        /// </summary>
        [DispId(1610811164)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddBarCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref BarCodeType bct, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vxPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vyPos, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vWidth, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vHeight, [In, Out, Optional] ref bool bAddCheckDigit);
        /// <summary>
        /// BackColor, ForeColor and FillColor are OLE_COLOR pairs, each with the getter first and a
        /// by-reference uint setter.
        /// </summary>
        [DispId(1745028751)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BackColor();
        [DispId(1745028751)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_BackColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(1745028750)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_ForeColor();
        [DispId(1745028750)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_ForeColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(1745028749)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillColor();
        [DispId(1745028749)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FillColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(1745028748)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillStyle();
        [DispId(1745028748)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_FillStyle([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        /// <summary>
        /// LineColor is another OLE_COLOR pair. LineType below uses DrawStyleConstants from the
        /// VBRUN library.
        /// </summary>
        [DispId(1745028747)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_LineColor();
        [DispId(1745028747)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_LineColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(1745028746)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        DrawStyleConstants get_LineType();
        [DispId(1745028746)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_LineType([In, Out] ref DrawStyleConstants p0);
        /// <summary>
        /// No arguments and no result, so only a thrown COMException reports trouble.
        /// </summary>
        [DispId(1610811165)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ClearFrame();
        /// <summary>
        /// LoadXML takes an IXMLDOMDocument2 interface pointer, LoadXMLFromFile takes a file name
        /// BSTR, and SaveXML sends a file name too.
        /// </summary>
        [DispId(1610811166)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadXML([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml);
        [DispId(1610811167)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadXMLFromFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        [DispId(1610811168)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SaveXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [DispId(1610811169)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void NewReport();
        /// <summary>
        /// Both Collections are required. CX and CY go as missing VARIANTs when omitted, and
        /// etsStep defaults to prASLine. The bool result comes back as a VARIANT_BOOL.
        /// </summary>
        [DispId(1610811170)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool Tabulate([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colFieldValues, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colFieldDefs, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object CX, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object CY, [In, Out, DefaultParameterValue(eAutoStep.prASLine), Optional] ref eAutoStep etsStep);
        /// <summary>
        /// Every argument is an optional VARIANT, so a named call such as
        /// ModifyReport(ShowVerticalLines: true) sends one VT_BOOL VARIANT and five missing
        /// markers.
        /// </summary>
        [DispId(1610811171)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ModifyReport([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object GroupCol, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object LineAroundReport, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object LineBeforeCalc, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object LineAfterCalc, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object ShowVerticalLines, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object ShowHorizontalLines);
        /// <summary>
        /// Headers and bWidths default to false and etsStep to prASLine. The Recordset is required.
        /// </summary>
        [DispId(1610811172)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RecordsetReport([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, [In, Out, DefaultParameterValue(false), Optional] ref bool Headers, [In, Out, DefaultParameterValue(false), Optional] ref bool bWidths, [In, Out, DefaultParameterValue(eAutoStep.prASLine), Optional] ref eAutoStep etsStep);
        [DispId(1610811173)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ReportHeaders([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        /// <summary>
        /// All ten arguments are required and by reference, so a call must supply every width,
        /// spacing and type value.
        /// </summary>
        [DispId(1610811174)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void NewColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out] ref int ColWidth, [In, Out] ref int ColSpaceLeft, [In, Out] ref int ColSpaceRight, [In, Out] ref int DecSpace, [In, Out] ref eColAlign Align, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out] ref eFormatType FormatType, [In, Out] ref eCalcType CalcType);
        /// <summary>
        /// Only Id is required. Omitted ints and enums are sent as -1, while Title and Fmt go as
        /// missing. ModifyColumn("Qty", ColWidth: 1440) therefore sends 1440 and -1 for the other
        /// eight typed values. An explicit -1 looks the same to the callee as an omitted argument.
        /// </summary>
        [DispId(1610811175)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ModifyColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object Title, [In, Out, DefaultParameterValue(-1), Optional] ref int ColWidth, [In, Out, DefaultParameterValue(-1), Optional] ref int ColSpaceLeft, [In, Out, DefaultParameterValue(-1), Optional] ref int ColSpaceRight, [In, Out, DefaultParameterValue(-1), Optional] ref int DecSpace, [In, Out, DefaultParameterValue((eColAlign)(-1)), Optional] ref eColAlign Align, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object Fmt, [In, Out, DefaultParameterValue((eFormatType)(-1)), Optional] ref eFormatType FormatType, [In, Out, DefaultParameterValue((eCalcType)(-1)), Optional] ref eCalcType CalcType);
        [DispId(1610811176)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void About();
        /// <summary>
        /// Line defaults to false and Name is required.
        /// </summary>
        [DispId(1610811177)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, DefaultParameterValue(false), Optional] ref bool Line);
        /// <summary>
        /// Returns an int with no arguments. It is a method, so it is called with parentheses.
        /// </summary>
        [DispId(1610811178)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int TotalPages();
        [DispId(1610811179)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void KillDoc();
        /// <summary>
        /// nEnd defaults to -1, so DeletePage(3) sends start 3 and nEnd -1. ClearPage below has the
        /// same shape.
        /// </summary>
        [DispId(1610811180)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeletePage([In, Out] ref int start, [In, Out, DefaultParameterValue(-1), Optional] ref int nEnd);
        [DispId(1610811181)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ClearPage([In, Out] ref int start, [In, Out, DefaultParameterValue(-1), Optional] ref int nEnd);
        /// <summary>
        /// Color is optional with no default, so omitting it sends 0. sFontName defaults to an
        /// empty BSTR, and bBold and bItalic default to false.
        /// </summary>
        [DispId(1610811182)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Watermark([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In, Out, DefaultParameterValue(""), Optional, MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In, Out, DefaultParameterValue(false), Optional] ref bool bBold, [In, Out, DefaultParameterValue(false), Optional] ref bool bItalic);
        /// <summary>
        /// Grid is marshaled as an IDispatch pointer, so any COM-visible object can be passed.
        /// etsStep defaults to prASLine.
        /// </summary>
        [DispId(1610811183)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GridReport([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In, Out, DefaultParameterValue(eAutoStep.prASLine), Optional] ref eAutoStep etsStep);
        /// <summary>
        /// Takes a required VARIANT by reference and returns an int.
        /// </summary>
        [DispId(1610811184)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int C_Twips([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Value);
        /// <summary>
        /// PageSize is a plain ePaperSize pair under its own DispId, separate from the indexed
        /// PaperSize methods.
        /// </summary>
        [DispId(1745028745)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePaperSize get_PageSize();
        [DispId(1745028745)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_PageSize([In, Out] ref ePaperSize p0);
        /// <summary>
        /// Name and the four VARIANT dimensions are all required. A BSTR is returned.
        /// </summary>
        [DispId(1610811185)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);
        /// <summary>
        /// Same shape as AddPage, with six optional VARIANTs and an optional ePaperSize that is
        /// sent as 0 when omitted.
        /// </summary>
        [DispId(1610811186)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFirstPage([In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object MarginLeft, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object MarginRight, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object MarginTop, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object MarginBottom, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPHS, [In, Out, MarshalAs(UnmanagedType.Struct), Optional] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        /// <summary>
        /// ParaNextY and the Frame methods after it are parameterless methods returning int, not
        /// properties, each in its own slot.
        /// </summary>
        [DispId(1610811187)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int ParaNextY();
        [DispId(1610811188)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int FrameLeft();
        [DispId(1610811189)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int FrameTop();
        [DispId(1610811190)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int FrameWidth();
        [DispId(1610811191)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int FrameHeight();
        /// <summary>
        /// Number goes by reference and a BSTR comes back.
        /// </summary>
        [DispId(1610811192)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RomanNumber([In, Out] ref int Number);
        /// <summary>
        /// ShowExportList uses ePreviewExport, the same enum as EmailFileType and
        /// get_OutputFileType.
        /// </summary>
        [DispId(1745028743)]
        ePreviewExport ShowExportList
        {
            [DispId(1745028743)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028743)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// The System.Array goes by reference, so the callee could hand back a different array.
        /// etsStep defaults to prASLine.
        /// </summary>
        [DispId(1610811193)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ArrayReport([In, Out] ref System.Array Dt, [In, Out, DefaultParameterValue(eAutoStep.prASLine), Optional] ref eAutoStep etsStep);
        /// <summary>
        /// frm is marshaled as an IDispatch pointer, and X and Y are required. Width and Height
        /// default to -1f when omitted.
        /// </summary>
        [DispId(1610811194)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DrawForm([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object frm, [In, Out] ref int X, [In, Out] ref int Y, [In, Out, DefaultParameterValue(-1f), Optional] ref float Width, [In, Out, DefaultParameterValue(-1f), Optional] ref float Height);
        /// <summary>
        /// One BSTR file name by reference and no result.
        /// </summary>
        [DispId(1610811195)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadTextFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// ShowPrintOrientationAsPreview is a bool property, get then set.
        /// </summary>
        [DispId(1745028742)]
        bool ShowPrintOrientationAsPreview
        {
            [DispId(1745028742)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028742)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// The Email string properties use by-value BSTR setters, like Caption, so nothing is
        /// written back to the caller.
        /// </summary>
        [DispId(1745028741)]
        string EmailListofRecipients
        {
            [DispId(1745028741)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028741)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        [DispId(1745028740)]
        string EmailSubject
        {
            [DispId(1745028740)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028740)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        [DispId(1745028739)]
        string EmailBody
        {
            [DispId(1745028739)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028739)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        [DispId(1745028738)]
        string EmailFilename
        {
            [DispId(1745028738)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028738)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// EmailFileType is an ePreviewExport property, and EmailAutomaticSend after it is a bool
        /// property.
        /// </summary>
        [DispId(1745028737)]
        ePreviewExport EmailFileType
        {
            [DispId(1745028737)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028737)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(1745028736)]
        bool EmailAutomaticSend
        {
            [DispId(1745028736)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028736)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// MarginHeight, MarginWidth, PrintWidth and PrintHeight are read-only int properties with
        /// getter slots only.
        /// </summary>
        [DispId(1745028735)]
        int MarginHeight
        {
            [DispId(1745028735)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        [DispId(1745028734)]
        int MarginWidth
        {
            [DispId(1745028734)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        [DispId(1745028733)]
        int PrintWidth
        {
            [DispId(1745028733)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        [DispId(1745028732)]
        int PrintHeight
        {
            [DispId(1745028732)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// One BSTR path by reference and no result.
        /// </summary>
        [DispId(1610811196)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ShowRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string RTFFile);
        [DispId(1745028731)]
        bool ShowEmailAutomaticUI
        {
            [DispId(1745028731)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028731)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Position and radius are required VARIANTs. dStart, dEnd and dAspect are required floats
        /// passed by reference rather than as VARIANTs.
        /// </summary>
        [DispId(1610811203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArc([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, [In, Out] ref float dStart, [In, Out] ref float dEnd, [In, Out] ref float dAspect);
        /// <summary>
        /// The DispIds from here on lie above the earlier descending run and are not contiguous, so
        /// each one must be copied exactly rather than worked out from its neighbours.
        /// </summary>
        [DispId(1745028933)]
        bool ShowInTaskBar
        {
            [DispId(1745028933)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028933)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// Collate is typed int, not bool, with a by-value setter.
        /// </summary>
        [DispId(1745028935)]
        int Collate
        {
            [DispId(1745028935)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028935)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// OutputFileType is an ePreviewExport method pair with the getter first.
        /// </summary>
        [DispId(1745028938)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        ePreviewExport get_OutputFileType();
        [DispId(1745028938)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_OutputFileType([In, Out] ref ePreviewExport p0);
        /// <summary>
        /// Despite the Set prefix, SetPrintToFile is a property exposed as a getter and a
        /// by-reference setter sharing DispId 1745028937.
        /// </summary>
        [DispId(1745028937)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool get_SetPrintToFile();
        [DispId(1745028937)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_SetPrintToFile([In, Out] ref bool p0);
        /// <summary>
        /// MaxUserText is a read-only int property.
        /// </summary>
        [DispId(1745028940)]
        int MaxUserText
        {
            [DispId(1745028940)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
        /// <summary>
        /// PDFCompression is an int property with get and set slots.
        /// </summary>
        [DispId(1745028941)]
        int PDFCompression
        {
            [DispId(1745028941)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1745028941)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// The last vtable slot. It takes a file name BSTR, whereas the Icon method takes a
        /// StdPicture.
        /// </summary>
        [DispId(1610811216)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void IconFilename([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
    }
}
