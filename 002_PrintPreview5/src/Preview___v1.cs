/*
 * Declares the managed shape of a COM component's dual interface so .NET code can reach a document
 * preview and print engine through a runtime-callable wrapper. No member has a body: each is
 * marked InternalCall, and the runtime forwards every call to the COM object. Arguments are
 * marshalled there and back: strings as BSTR, object parameters as VARIANT, colours as 32-bit
 * OLE_COLOR values, and ADO recordsets, MSXML documents, VBA collections and OLE pictures as
 * interface pointers. Most parameters are in/out references, so the component may overwrite the
 * caller's variables on return. No state lives in managed code; every value set through one member
 * is held by the COM object and read back through another. Because the interface is dual,
 * early-bound calls go through vtable slots taken from declaration order, so members must not be
 * reordered, inserted or removed in the middle.
 */
namespace PrintPreview5
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using ADODB;
    using MSXML2;
    using stdole;
    using VBA;
    using VBRUN;

    /// <summary>
    /// COM import of the component's dual interface, hidden in the type library; every member
    /// must keep its DispId or late-bound calls reach the wrong member.
    /// </summary>
    [ComImport, Guid("E38CC530-9C08-4BD9-82B3-0CFFC27B3F66"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface Preview___v1
    {
        /// <summary>
        /// Both strings go in as BSTRs and come back out, so the component can rewrite the caller's
        /// variables. The bool result crosses COM as a VARIANT_BOOL, which is the default for bool
        /// in COM interfaces. A failing HRESULT from this or any other member becomes a managed
        /// exception, because no member is marked PreserveSig.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306e2)]
        bool Authorize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);
        /// <summary>
        /// The property is split into two plain methods that share one DispId, so C# sees no
        /// property and callers must write set_RightToLeft(ref value) and get_RightToLeft(). The
        /// setter is declared before the getter, and that order fixes their vtable slots. For a
        /// late-bound call, the dispatch flag (property put or property get) is what picks the
        /// accessor under the shared id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306e1), SpecialName]
        void set_RightToLeft([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306e1), SpecialName]
        bool get_RightToLeft();
        /// <summary>
        /// The setter takes its int by reference, so a C# caller passes a variable. Because this is
        /// a COM interface, the caller may also omit ref, and the compiler then passes a hidden
        /// temporary. Any value the component writes back into that temporary is lost to the
        /// caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306e0), SpecialName]
        void set_TopPositionPreviewWindow([In, Out] ref int p0);
        [DispId(0x680306e0), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_TopPositionPreviewWindow();
        /// <summary>
        /// The same by-reference setter pattern as TopPositionPreviewWindow. Its setter comes first
        /// and its getter second, both under 0x680306df.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306df), SpecialName]
        void set_LeftPositionPreviewWindow([In, Out] ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306df), SpecialName]
        int get_LeftPositionPreviewWindow();
        /// <summary>
        /// A bool set/get pair. The value crosses COM as VARIANT_BOOL in both directions, and the
        /// setter is declared first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306de), SpecialName]
        void set_QuitAfterPrint([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306de), SpecialName]
        bool get_QuitAfterPrint();
        /// <summary>
        /// Unlike the get_/set_ method pairs above, this is a real C# property. Its setter takes
        /// the value by plain [In], so ordinary assignment syntax works and nothing is copied back.
        /// Both accessors repeat the property's DispId so late binding and early binding agree.
        /// </summary>
        [DispId(0x680306dd)]
        bool ShowTrayIcon { [DispId(0x680306dd), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306dd), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// The getter returns a BSTR, which the marshaller converts to a new managed string and
        /// then frees. Here the getter is declared before the setter, the reverse of the pairs
        /// above, and each pair's own order must be kept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306dc)] [return: MarshalAs(UnmanagedType.BStr)]
        string get_OutputFile();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306dc), SpecialName]
        void set_OutputFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// The enum travels as its underlying integer in both accessors. The setter passes it by
        /// reference like the other split setters.
        /// </summary>
        [DispId(0x680306db), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        OutputType get_Output();
        [DispId(0x680306db), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_Output([In, Out] ref OutputType p0);
        /// <summary>
        /// Both parameters are optional with declared defaults. Calling EndDocument() from C#
        /// therefore sends OutputType.prOTDefault and ePaperBin.prBNDefault as real values rather
        /// than as missing arguments. Both are in/out, so a caller that passes its own variables
        /// may see them changed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306e3)]
        void EndDocument([In, Out, Optional, DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [In, Out, Optional, DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);
        [DispId(0x680306da), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        WindowStateType get_WindowState();
        [SpecialName, DispId(0x680306da), MethodImpl(MethodImplOptions.InternalCall)]
        void set_WindowState([In, Out] ref WindowStateType p0);
        /// <summary>
        /// Takes the language enum by reference; omitting ref in C# passes a temporary, as with the
        /// split setters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306e4)]
        void SetLanguage([In, Out] ref LanguageType Language);
        /// <summary>
        /// In this interface every plain method has a DispId of the form 0x6003xxxx and every
        /// property accessor 0x6803xxxx. So SetPrinter and the PrinterName pair below are separate
        /// members with separate ids.
        /// </summary>
        [DispId(0x600306e5), MethodImpl(MethodImplOptions.InternalCall)]
        void SetPrinter([In, Out, MarshalAs(UnmanagedType.BStr)] ref string PrinterName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d9), SpecialName] [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrinterName();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306d9)]
        void set_PrinterName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// A parameterised property getter: besides the return value it takes an optional VARIANT,
        /// pageName. When a C# caller leaves that argument out, the compiler passes Type.Missing,
        /// which reaches COM as a VARIANT that marks the argument as not supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d8), SpecialName]
        ePaperBin get_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        /// <summary>
        /// In the setter the new value p1 comes last, after pageName, following the COM rule that a
        /// property put's value is its final parameter. p1 is optional with no default attribute,
        /// so an omitted p1 is sent as default(ePaperBin), which is zero.
        /// </summary>
        [DispId(0x680306d8), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperBin p1);
        /// <summary>
        /// Same parameterised shape as the PaperBin getter, returning the paper-size enum for the
        /// optional pageName VARIANT.
        /// </summary>
        [DispId(0x680306d7), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        ePaperSize get_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        /// <summary>
        /// The setter mirrors set_PaperBin. An omitted pageName goes as Type.Missing and an omitted
        /// p1 goes as default(ePaperSize), zero.
        /// </summary>
        [DispId(0x680306d7), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperSize p1);
        /// <summary>
        /// Setter-first enum pair under 0x680306d6. The two accessors must keep this order and this
        /// shared id.
        /// </summary>
        [SpecialName, DispId(0x680306d6), MethodImpl(MethodImplOptions.InternalCall)]
        void set_PagesOpt([In, Out] ref ePagesOpt p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306d6)]
        ePagesOpt get_PagesOpt();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306d5)]
        void set_OddEven([In, Out] ref eOddEven p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d5), SpecialName]
        eOddEven get_OddEven();
        [SpecialName, DispId(0x680306d4), MethodImpl(MethodImplOptions.InternalCall)]
        void set_OrientOpt([In, Out] ref eOrientOpt p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d4), SpecialName]
        eOrientOpt get_OrientOpt();
        /// <summary>
        /// String property split into methods. The setter passes the caller's string by in/out
        /// reference, so the variable may be replaced on return.
        /// </summary>
        [SpecialName, DispId(0x680306d3), MethodImpl(MethodImplOptions.InternalCall)]
        void set_PageRange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x680306d3), MethodImpl(MethodImplOptions.InternalCall), SpecialName] [return: MarshalAs(UnmanagedType.BStr)]
        string get_PageRange();
        /// <summary>
        /// Read-only: only a getter is declared, so assigning to it is a compile-time error. Each
        /// of the two values is a single-precision float.
        /// </summary>
        [DispId(0x680306d2)]
        float TwipsPerPixelX { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d2)] get; }
        [DispId(0x680306d1)]
        float TwipsPerPixelY { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d1)] get; }
        /// <summary>
        /// The text is passed by in/out reference even though only a number is returned, so a
        /// string literal needs an omitted ref or a local variable. The int result comes straight
        /// back from the component.
        /// </summary>
        [DispId(0x600306e6), MethodImpl(MethodImplOptions.InternalCall)]
        int TextHeight([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306e7)]
        int TextWidth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        /// <summary>
        /// This and the following Show... flags up to ShowStatusBar are plain bool properties with
        /// by-value setters. Each value is marshalled as a VARIANT_BOOL in both directions.
        /// </summary>
        [DispId(0x680306d0)]
        bool ShowPrintButton { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d0)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306d0)] [param: In] set; }
        [DispId(0x680306cf)]
        bool ShowPrintDirectButton { [DispId(0x680306cf), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306cf), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306ce)]
        bool ShowFindButton { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ce)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ce)] [param: In] set; }
        [DispId(0x680306cd)]
        bool ShowMailButton { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306cd)] get; [DispId(0x680306cd), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306cc)]
        bool ShowZoomButton { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306cc)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306cc)] [param: In] set; }
        [DispId(0x680306cb)]
        bool ShowToolbar { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306cb)] get; [DispId(0x680306cb), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306ca)]
        bool ShowStatusBar { [DispId(0x680306ca), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ca)] [param: In] set; }
        /// <summary>
        /// Read-only string. The BSTR the component returns is turned into a new managed string on
        /// every read.
        /// </summary>
        [DispId(0x680306c9)]
        string Version { [DispId(0x680306c9), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Enum-typed property. Unlike the split setters above, its setter takes the value by plain
        /// [In].
        /// </summary>
        [DispId(0x680306c8)]
        ZoomType Zoom { [DispId(0x680306c8), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306c8), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306c7)]
        bool ShowPrintToFile { [DispId(0x680306c7), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c7)] [param: In] set; }
        [DispId(0x680306c6)]
        bool ShowPrintOrientation { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c6)] [param: In] set; }
        [DispId(0x680306c5)]
        bool ShowPaperSizeSelection { [DispId(0x680306c5), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c5)] [param: In] set; }
        [DispId(0x680306c4)]
        bool ShowPrinterSetup { [DispId(0x680306c4), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306c4), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// String property whose setter is declared [In] BStr, so the caller's string is copied to
        /// a BSTR and nothing is written back.
        /// </summary>
        [DispId(0x680306c3)]
        string Caption { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c3)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c3)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Id is passed by in/out reference even for a read, so the component can change the
        /// caller's Id variable. The returned BSTR becomes a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306e8)] [return: MarshalAs(UnmanagedType.BStr)]
        string GetInterfaceText([In, Out] ref int Id);
        /// <summary>
        /// Takes the same in/out int Id as GetInterfaceText plus an in/out BSTR, and returns
        /// nothing.
        /// </summary>
        [DispId(0x600306e9), MethodImpl(MethodImplOptions.InternalCall)]
        void SetInterfaceText([In, Out] ref int Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        /// <summary>
        /// Int property with a by-value setter. Copies and Collate further down are the two int
        /// read/write properties among the printing options.
        /// </summary>
        [DispId(0x680306c2)]
        int Copies { [DispId(0x680306c2), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306c2), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Enum-typed property for the character set, with a by-value setter.
        /// </summary>
        [DispId(0x680306c1)]
        CharsetType Charset { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c1)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306c1)] [param: In] set; }
        /// <summary>
        /// The Modal, ShowStatusBarIcon, AllowMouseToZoom, MouseWheel and ToolbarIE4 flags that
        /// follow share one shape: bool get and by-value set under one DispId each.
        /// </summary>
        [DispId(0x680306c0)]
        bool Modal { [DispId(0x680306c0), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306c0), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306bf)]
        bool ShowStatusBarIcon { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306bf)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306bf)] [param: In] set; }
        [DispId(0x680306be)]
        bool AllowMouseToZoom { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306be)] get; [DispId(0x680306be), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306bd)]
        bool MouseWheel { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306bd)] get; [DispId(0x680306bd), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306bc)]
        bool ToolbarIE4 { [DispId(0x680306bc), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306bc)] [param: In] set; }
        /// <summary>
        /// The two following properties are also enum-typed: PrintQualityType here and
        /// ColorModeType next.
        /// </summary>
        [DispId(0x680306bb)]
        PrintQualityType PrintQuality { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306bb)] get; [DispId(0x680306bb), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306ba)]
        ColorModeType ColorMode { [DispId(0x680306ba), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ba)] [param: In] set; }
        /// <summary>
        /// DeviceName, DriverName and Port are read-only strings with no setters, so they can only
        /// be queried.
        /// </summary>
        [DispId(0x680306b9)]
        string DeviceName { [DispId(0x680306b9), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x680306b8)]
        string DriverName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b8)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x680306b7)]
        string Port { [DispId(0x680306b7), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// The AllowPrinterDialog, DirectPrinting, ShowCopyClipboardButton and ShowCustomButton
        /// flags are bool properties with by-value setters.
        /// </summary>
        [DispId(0x680306b6)]
        bool AllowPrinterDialog { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b6)] get; [DispId(0x680306b6), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306b5)]
        bool DirectPrinting { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b5)] get; [DispId(0x680306b5), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306b4)]
        bool ShowCopyClipboardButton { [DispId(0x680306b4), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b4)] [param: In] set; }
        [DispId(0x680306b3)]
        bool ShowCustomButton { [DispId(0x680306b3), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b3)] [param: In] set; }
        /// <summary>
        /// GenerateCustomButton and the two methods after it take no arguments and return nothing.
        /// The only thing a caller can observe from them is an exception raised from a failing
        /// HRESULT.
        /// </summary>
        [DispId(0x600306eb), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateCustomButton();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306ec)]
        void GenerateEndPrint();
        [DispId(0x600306ed), MethodImpl(MethodImplOptions.InternalCall)]
        void GeneratePrintCancel();
        /// <summary>
        /// The picture goes as an interface pointer by reference, so the component may hand back a
        /// different StdPicture in the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306ee)]
        void SetStatusBarIcon([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);
        [DispId(0x600306ef), MethodImpl(MethodImplOptions.InternalCall)]
        void SetEMailFormPicture([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture bmp);
        /// <summary>
        /// Icon is declared as a method, not a property, so it is called with a StdPicture
        /// argument. IconFilename at the end of the interface takes a file name string instead.
        /// </summary>
        [DispId(0x600306f0), MethodImpl(MethodImplOptions.InternalCall)]
        void Icon([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);
        [DispId(0x680306b2)]
        bool ShowArrows { [DispId(0x680306b2), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306b2), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Unlike most members, both arguments here are by-value [In]. Literals can be passed
        /// directly and nothing is written back; the float result is returned directly.
        /// ConvertFromTwip below has the same shape.
        /// </summary>
        [DispId(0x600306f5), MethodImpl(MethodImplOptions.InternalCall)]
        float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);
        [DispId(0x600306f6), MethodImpl(MethodImplOptions.InternalCall)]
        float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);
        /// <summary>
        /// Both arguments are in/out. The string may be rewritten, and the VBA Collection reference
        /// may be replaced by the component. The result is a new managed string built from the
        /// returned BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306f7)] [return: MarshalAs(UnmanagedType.BStr)]
        string Substitution([In, Out, MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection Params);
        /// <summary>
        /// PageWidth and PageHeight are int properties with by-value setters, unlike the split
        /// Orientation pair that follows.
        /// </summary>
        [DispId(0x680306b1)]
        int PageWidth { [DispId(0x680306b1), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x680306b1), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x680306b0)]
        int PageHeight { [DispId(0x680306b0), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306b0)] [param: In] set; }
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306af)]
        eOrientation get_Orientation();
        [SpecialName, DispId(0x680306af), MethodImpl(MethodImplOptions.InternalCall)]
        void set_Orientation([In, Out] ref eOrientation p0);
        /// <summary>
        /// The ShowPrintable bool and ShowPrintableColor int pairs are split into methods with
        /// by-reference setters. The getter is declared first in each pair.
        /// </summary>
        [DispId(0x680306ae), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_ShowPrintable();
        [DispId(0x680306ae), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_ShowPrintable([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306ad)]
        int get_ShowPrintableColor();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ad), SpecialName]
        void set_ShowPrintableColor([In, Out] ref int p0);
        /// <summary>
        /// All seven arguments are optional. The six VARIANT ones arrive as Type.Missing when
        /// omitted. vPageSize has no default attribute, so an omitted one goes as
        /// default(ePaperSize), zero. A VARIANT argument carries whatever type the caller boxes:
        /// 1440 is sent as VT_I4, 1440.0 as VT_R8 and "1440" as VT_BSTR, and the component decides
        /// how each is read.
        /// </summary>
        [DispId(0x600306f8), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        /// <summary>
        /// Takes the same six optional VARIANTs as AddPage but no page-size argument. Both methods
        /// return a BSTR.
        /// </summary>
        [DispId(0x600306f9), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string NewPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);
        /// <summary>
        /// Bool pair with the getter declared first. The setter takes the value by reference.
        /// </summary>
        [DispId(0x680306ac), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_ShowBorder();
        [DispId(0x680306ac), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_ShowBorder([In, Out] ref bool p0);
        /// <summary>
        /// Text is an object parameter with a declared default. An omitted Text is therefore sent
        /// as that default string inside a VARIANT rather than as Type.Missing. Omitted Align and
        /// etsStep become eAlignType.prALLeft and eAutoStep.prASLine, and omitted vxPos and vyPos
        /// go as missing arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306fa)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddTextAt([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        /// <summary>
        /// CurrentFrame and CurrentPage are exchanged as strings, not numbers. Each is read through
        /// a getter and written through a by-reference setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306ab)] [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentFrame();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306ab)]
        void set_CurrentFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306aa), SpecialName] [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentPage();
        [DispId(0x680306aa), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_CurrentPage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// CurrentX and CurrentY are ints. Their setters take the value by reference, so the
        /// component can write a different value back into the caller's variable.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306a9)]
        int get_CurrentX();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306a9)]
        void set_CurrentX([In, Out] ref int p0);
        [DispId(0x680306a8), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_CurrentY();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306a8)]
        void set_CurrentY([In, Out] ref int p0);
        /// <summary>
        /// Takes a file name string by in/out reference and returns a string.
        /// </summary>
        [DispId(0x600306fb), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RtfImport([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// sData is required. The four position and size VARIANTs are optional, and each omitted
        /// one goes as Type.Missing.
        /// </summary>
        [DispId(0x600306fc), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string ParaText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        /// <summary>
        /// The margin getters return a VARIANT converted to object. The managed type therefore
        /// depends on the variant type the component fills in: if a double comes back, casting the
        /// result straight to int throws InvalidCastException, while Convert.ToInt32 converts it.
        /// </summary>
        [DispId(0x680306a7), SpecialName, MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginLeft();
        [DispId(0x680306a7), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PageMarginLeft([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x680306a6)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginRight();
        [DispId(0x680306a6), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_PageMarginRight([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [SpecialName, DispId(0x680306a5), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginTop();
        [DispId(0x680306a5), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_PageMarginTop([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// PageInsideWidth and PageInsideHeight, and the PageInside edges below, are read-only
        /// VARIANTs with no setters.
        /// </summary>
        [DispId(0x680306a4)]
        object PageInsideWidth { [DispId(0x680306a4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        [DispId(0x680306a3)]
        object PageInsideHeight { [DispId(0x680306a3), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// PageMarginBottom keeps the getter-first order of the other margin pairs, although its
        /// DispId sits after the read-only PageInside values.
        /// </summary>
        [SpecialName, DispId(0x680306a2), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginBottom();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680306a2)]
        void set_PageMarginBottom([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(0x680306a1)]
        object PageInsideLeft { [DispId(0x680306a1), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        [DispId(0x680306a0)]
        object PageInsideTop { [DispId(0x680306a0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        [DispId(0x6803069f)]
        object PageInsideRight { [DispId(0x6803069f), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        [DispId(0x6803069e)]
        object PageInsideBottom { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803069e)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// The header and footer size pairs declare the setter before the getter, the reverse of
        /// the margin pairs above. Both directions use VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803069d), SpecialName]
        void set_PageHeaderSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803069d)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageHeaderSize();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803069c)]
        void set_PageFooterSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [DispId(0x6803069c), SpecialName, MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageFooterSize();
        /// <summary>
        /// The ComAliasName attribute only records the type-library alias; the colour travels as a
        /// 32-bit unsigned integer. A System.Drawing.Color must be converted first:
        /// ColorTranslator.ToOle(Color.Red) gives 255, which is then cast to uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803069b), SpecialName] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BorderColor();
        [DispId(0x6803069b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BorderColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        /// <summary>
        /// Enum pair with the getter declared first and a by-reference setter.
        /// </summary>
        [DispId(0x6803069a), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        ePageNoType get_PageNumberType();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803069a)]
        void set_PageNumberType([In, Out] ref ePageNoType p0);
        /// <summary>
        /// sText is required. Omitted positions go as Type.Missing, an omitted MaxPages is sent as
        /// false, and an omitted Align as eAlignType.prALLeft.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600306fd)]
        void AddPageNumberAt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(false)] ref bool MaxPages, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);
        /// <summary>
        /// Page and PageNumber have identical signatures, a single optional in/out bool defaulting
        /// to false and a string result, but distinct DispIds, so late-bound callers reach two
        /// separate members.
        /// </summary>
        [DispId(0x600306fe), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string Page([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        [DispId(0x600306ff), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string PageNumber([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        /// <summary>
        /// FontSize crosses as a VARIANT. The bold, italic, strikethrough and underline flags that
        /// follow are bool pairs with by-reference setters.
        /// </summary>
        [DispId(0x68030699), MethodImpl(MethodImplOptions.InternalCall), SpecialName] [return: MarshalAs(UnmanagedType.Struct)]
        object get_FontSize();
        [DispId(0x68030699), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_FontSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030698)]
        bool get_FontBold();
        [SpecialName, DispId(0x68030698), MethodImpl(MethodImplOptions.InternalCall)]
        void set_FontBold([In, Out] ref bool p0);
        [DispId(0x68030697), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_FontItalic();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030697)]
        void set_FontItalic([In, Out] ref bool p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030696)]
        bool get_FontStrikethru();
        [DispId(0x68030696), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_FontStrikethru([In, Out] ref bool p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030695), SpecialName]
        bool get_FontUnderline();
        [SpecialName, DispId(0x68030695), MethodImpl(MethodImplOptions.InternalCall)]
        void set_FontUnderline([In, Out] ref bool p0);
        /// <summary>
        /// Font name pair. The string is passed by in/out reference in the setter.
        /// </summary>
        [DispId(0x68030694), MethodImpl(MethodImplOptions.InternalCall), SpecialName] [return: MarshalAs(UnmanagedType.BStr)]
        string get_FontName();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030694)]
        void set_FontName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// DrawWidth is a VARIANT pair like FontSize, so its type on reading back depends on what
        /// the component stores.
        /// </summary>
        [SpecialName, DispId(0x68030693), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)]
        object get_DrawWidth();
        [DispId(0x68030693), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_DrawWidth([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        /// <summary>
        /// The four coordinates are required in/out VARIANTs, so a C# caller either passes object
        /// variables or omits ref and lets the compiler box values into temporaries. An omitted
        /// lbLineBox is sent as eLineBox.prLBLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030700)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawLine([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);
        /// <summary>
        /// DrawCircle and DrawEllipse take all their VARIANT arguments as required, with no
        /// optional ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030701)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawCircle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        [DispId(0x60030702), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawEllipse([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);
        /// <summary>
        /// The single VARIANT may carry an array. A boxed managed array is marshalled as a
        /// SAFEARRAY VARIANT: an int[] becomes VT_ARRAY with VT_I4 elements.
        /// </summary>
        [DispId(0x60030703), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPolygon([In, Out, MarshalAs(UnmanagedType.Struct)] ref object ply);
        /// <summary>
        /// All five VARIANT arguments are required, the four corners followed by Radius.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030704)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawRoundRect([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        /// <summary>
        /// Takes the picture as a string together with a required eStoreType. Position is required
        /// and width and height are optional. DrawPictureMemory below takes a StdPicture pointer in
        /// place of the string and the store type.
        /// </summary>
        [DispId(0x60030705), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPicture([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, [In, Out] ref eStoreType StoreType, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        [DispId(0x60030706), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPictureMemory([In, Out, MarshalAs(UnmanagedType.Interface)] ref StdPicture pix, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        /// <summary>
        /// SetName, SymbolId and vParam are required. Position and size are optional VARIANTs sent
        /// as Type.Missing when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030707)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawSymbol([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);
        /// <summary>
        /// All eight arguments are required: two arrow-type enums, each followed by its size
        /// VARIANT, and then the four line coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030708)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArrow([In, Out] ref eArrowType atStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeStart, [In, Out] ref eArrowType atEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2);
        /// <summary>
        /// Both coordinates are required VARIANTs, and the method returns a string like the other
        /// Draw members.
        /// </summary>
        [DispId(0x60030709), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPSet([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);
        /// <summary>
        /// OldPage is an optional string; when it is omitted, its declared default is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003070a)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddPageTemplate([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);
        [DispId(0x6003070b), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string GetAllStyles();
        /// <summary>
        /// ApplyStyle takes only the style name. AddStyle below adds seven optional VARIANT
        /// attributes after the required name and returns a string.
        /// </summary>
        [DispId(0x6003070c), MethodImpl(MethodImplOptions.InternalCall)]
        void ApplyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003070d)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontName, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontSize, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Bold, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Underline, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Italic, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ForeColor, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object BackColor);
        /// <summary>
        /// Style and Prop are required strings, and NewValue is a VARIANT, so its boxed type
        /// decides the variant type sent.
        /// </summary>
        [DispId(0x6003070e), MethodImpl(MethodImplOptions.InternalCall)]
        void ModifyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003070f)] [return: MarshalAs(UnmanagedType.BStr)]
        string FileToString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// Int rotation pair, followed by the enum LeadingType pair and the double LeadingVal pair,
        /// all with by-reference setters.
        /// </summary>
        [SpecialName, DispId(0x68030692), MethodImpl(MethodImplOptions.InternalCall)]
        int get_TextRotation();
        [SpecialName, DispId(0x68030692), MethodImpl(MethodImplOptions.InternalCall)]
        void set_TextRotation([In, Out] ref int p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030691)]
        eLeadingType get_LeadingType();
        [SpecialName, DispId(0x68030691), MethodImpl(MethodImplOptions.InternalCall)]
        void set_LeadingType([In, Out] ref eLeadingType p0);
        [DispId(0x68030690), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_LeadingVal();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030690)]
        void set_LeadingVal([In, Out] ref double p0);
        /// <summary>
        /// Both arguments are interface pointers passed by reference: an MSXML document and an ADO
        /// Recordset. Either reference may be replaced by the component.
        /// </summary>
        [DispId(0x60030710), MethodImpl(MethodImplOptions.InternalCall)]
        void FormADO([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);
        /// <summary>
        /// Returns an IXMLDOMDocument2, the same interface taken by FormADO, FormDisplay and
        /// LoadXML, so its result can be passed straight into any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030711)] [return: MarshalAs(UnmanagedType.Interface)]
        IXMLDOMDocument2 ReadForm([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        /// <summary>
        /// The xml document, VBA Collection and both start coordinates are all required; none has a
        /// default.
        /// </summary>
        [DispId(0x60030712), MethodImpl(MethodImplOptions.InternalCall)]
        void FormDisplay([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colParam, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yStart);
        /// <summary>
        /// DocInfoSet writes a value for an item name and DocInfoGet returns a string for one; both
        /// pass their strings by in/out reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030713)]
        void DocInfoSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Value);
        [DispId(0x60030714), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DocInfoGet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030715)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddReference([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Page, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Frame, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Element);
        /// <summary>
        /// The six Export methods share one shape: a single in/out BSTR and no result. Any failure
        /// therefore surfaces only as an exception.
        /// </summary>
        [DispId(0x60030716), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportBMP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(0x60030717), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportJPG([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030718)]
        void ExportHTML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(0x60030719), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportPDF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(0x6003071a), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        [DispId(0x6003071b), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        /// <summary>
        /// Text and bct are required. The four geometry VARIANTs are optional. bAddCheckDigit has
        /// no default attribute, so an omitted one is sent as false.
        /// </summary>
        [DispId(0x6003071c), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddBarCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref BarCodeType bct, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, [In, Out, Optional] ref bool bAddCheckDigit);
        /// <summary>
        /// BackColor, ForeColor, FillColor and LineColor are all OLE_COLOR uint pairs. Each is
        /// converted from a managed Color the same way as BorderColor.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803068f)] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BackColor();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803068f), SpecialName]
        void set_BackColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803068e)] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_ForeColor();
        [DispId(0x6803068e), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_ForeColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(0x6803068d), MethodImpl(MethodImplOptions.InternalCall), SpecialName] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillColor();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803068d), SpecialName]
        void set_FillColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [DispId(0x6803068c), SpecialName, MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillStyle();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803068c)]
        void set_FillStyle([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803068b)] [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_LineColor();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803068b)]
        void set_LineColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        /// <summary>
        /// LineType uses the DrawStyleConstants enum from the VBRUN library rather than an enum of
        /// this component.
        /// </summary>
        [DispId(0x6803068a), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        DrawStyleConstants get_LineType();
        [DispId(0x6803068a), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LineType([In, Out] ref DrawStyleConstants p0);
        /// <summary>
        /// ClearFrame and NewReport take no arguments. LoadXML, LoadXMLFromFile and SaveXML move
        /// content as an MSXML document or as a file name.
        /// </summary>
        [DispId(0x6003071d), MethodImpl(MethodImplOptions.InternalCall)]
        void ClearFrame();
        [DispId(0x6003071e), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadXML([In, Out, MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003071f)]
        void LoadXMLFromFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030720)]
        void SaveXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        [DispId(0x60030721), MethodImpl(MethodImplOptions.InternalCall)]
        void NewReport();
        /// <summary>
        /// Both VBA Collections are required. CX and CY are optional VARIANTs, and an omitted
        /// etsStep is sent as eAutoStep.prASLine. The bool result arrives as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030722)]
        bool Tabulate([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colFieldValues, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection colFieldDefs, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CX, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CY, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        /// <summary>
        /// Every argument is an optional VARIANT, so ModifyReport() from C# sends six
        /// missing-argument VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030723)]
        void ModifyReport([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object GroupCol, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);
        /// <summary>
        /// The Recordset is required. Headers and bWidths are sent as false when omitted, and
        /// etsStep as prASLine.
        /// </summary>
        [DispId(0x60030724), MethodImpl(MethodImplOptions.InternalCall)]
        void RecordsetReport([In, Out, MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset, [In, Out, Optional, DefaultParameterValue(false)] ref bool Headers, [In, Out, Optional, DefaultParameterValue(false)] ref bool bWidths, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        [DispId(0x60030725), MethodImpl(MethodImplOptions.InternalCall)]
        void ReportHeaders([In, Out, MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);
        /// <summary>
        /// All ten arguments are required and passed by reference, so a call needs a variable for
        /// each or an omitted ref on each.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030726)]
        void NewColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out] ref int ColWidth, [In, Out] ref int ColSpaceLeft, [In, Out] ref int ColSpaceRight, [In, Out] ref int DecSpace, [In, Out] ref eColAlign Align, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out] ref eFormatType FormatType, [In, Out] ref eCalcType CalcType);
        /// <summary>
        /// Only Id is required. An omitted Title or Fmt goes as Type.Missing, and every other
        /// omitted argument is sent as -1, cast to the enum type where the parameter is an enum.
        /// For example, ModifyColumn(ref id, ColWidth: 2000) sends 2000 for ColWidth and -1 for
        /// ColSpaceLeft, ColSpaceRight, DecSpace, Align, FormatType and CalcType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030727)]
        void ModifyColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColWidth, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, [In, Out, Optional, DefaultParameterValue(-1)] ref int DecSpace, [In, Out, Optional, DefaultParameterValue((eColAlign) (-1))] ref eColAlign Align, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out, Optional, DefaultParameterValue((eFormatType) (-1))] ref eFormatType FormatType, [In, Out, Optional, DefaultParameterValue((eCalcType) (-1))] ref eCalcType CalcType);
        [DispId(0x60030728), MethodImpl(MethodImplOptions.InternalCall)]
        void About();
        /// <summary>
        /// Name is required, and an omitted Line is sent as false. The result is a string.
        /// </summary>
        [DispId(0x60030729), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string GetStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, DefaultParameterValue(false)] ref bool Line);
        /// <summary>
        /// TotalPages and KillDoc take no arguments; TotalPages returns the count as an int.
        /// </summary>
        [DispId(0x6003072a), MethodImpl(MethodImplOptions.InternalCall)]
        int TotalPages();
        [DispId(0x6003072b), MethodImpl(MethodImplOptions.InternalCall)]
        void KillDoc();
        /// <summary>
        /// start is required, and an omitted nEnd is sent as -1, so DeletePage(3) passes start 3
        /// and nEnd -1. ClearPage below has the same argument shape and defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003072c)]
        void DeletePage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003072d)]
        void ClearPage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        /// <summary>
        /// Text is required. Color has no default attribute, so an omitted one is sent as 0.
        /// sFontName falls back to its declared default, and bBold and bItalic to false.
        /// </summary>
        [DispId(0x6003072e), MethodImpl(MethodImplOptions.InternalCall)]
        void Watermark([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In, Out, Optional, DefaultParameterValue(false)] ref bool bBold, [In, Out, Optional, DefaultParameterValue(false)] ref bool bItalic);
        /// <summary>
        /// Grid is marshalled as IDispatch, so the object passed must be reachable through
        /// IDispatch; a managed object reaches COM through a callable wrapper. An omitted etsStep
        /// is sent as prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003072f)]
        void GridReport([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        /// <summary>
        /// Takes one in/out VARIANT and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030730)]
        int C_Twips([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Value);
        /// <summary>
        /// PageSize uses the same ePaperSize enum as the PaperSize pair but takes no pageName
        /// argument.
        /// </summary>
        [DispId(0x68030689), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        ePaperSize get_PageSize();
        [SpecialName, DispId(0x68030689), MethodImpl(MethodImplOptions.InternalCall)]
        void set_PageSize([In, Out] ref ePaperSize p0);
        /// <summary>
        /// The name and all four position and size VARIANTs are required. The result is a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030731)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);
        /// <summary>
        /// Same argument shape as AddPage: six optional VARIANTs and an optional page size, which
        /// is sent as zero when omitted.
        /// </summary>
        [DispId(0x60030732), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AddFirstPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        /// <summary>
        /// ParaNextY and the four Frame getters that follow are parameterless methods, not
        /// properties, so each is called with parentheses and returns an int.
        /// </summary>
        [DispId(0x60030733), MethodImpl(MethodImplOptions.InternalCall)]
        int ParaNextY();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030734)]
        int FrameLeft();
        [DispId(0x60030735), MethodImpl(MethodImplOptions.InternalCall)]
        int FrameTop();
        [DispId(0x60030736), MethodImpl(MethodImplOptions.InternalCall)]
        int FrameWidth();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030737)]
        int FrameHeight();
        /// <summary>
        /// The number goes in by in/out reference, so a literal needs omitted ref; the result is a
        /// string.
        /// </summary>
        [DispId(0x60030738), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RomanNumber([In, Out] ref int Number);
        /// <summary>
        /// ePreviewExport is shared by ShowExportList, EmailFileType and the OutputFileType pair,
        /// so the same enum values work in all three.
        /// </summary>
        [DispId(0x68030687)]
        ePreviewExport ShowExportList { [DispId(0x68030687), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030687)] [param: In] set; }
        /// <summary>
        /// Dt is a System.Array passed by reference, so the component may replace the caller's
        /// array. An omitted etsStep is sent as prASLine.
        /// </summary>
        [DispId(0x60030739), MethodImpl(MethodImplOptions.InternalCall)]
        void ArrayReport([In, Out] ref Array Dt, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        /// <summary>
        /// frm is marshalled as IDispatch. X and Y are required ints. Width and Height are floats
        /// sent as -1 when omitted.
        /// </summary>
        [DispId(0x6003073a), MethodImpl(MethodImplOptions.InternalCall)]
        void DrawForm([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object frm, [In, Out] ref int X, [In, Out] ref int Y, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);
        [DispId(0x6003073b), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadTextFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        [DispId(0x68030686)]
        bool ShowPrintOrientationAsPreview { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030686)] get; [DispId(0x68030686), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// The Email string properties have [In] BStr setters, so assigning copies the string out
        /// and nothing comes back.
        /// </summary>
        [DispId(0x68030685)]
        string EmailListofRecipients { [DispId(0x68030685), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030685)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x68030684)]
        string EmailSubject { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030684)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030684)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x68030683)]
        string EmailBody { [DispId(0x68030683), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x68030683), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x68030682)]
        string EmailFilename { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030682)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x68030682), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x68030681)]
        ePreviewExport EmailFileType { [DispId(0x68030681), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x68030681), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x68030680)]
        bool EmailAutomaticSend { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030680)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030680)] [param: In] set; }
        /// <summary>
        /// MarginHeight, MarginWidth, PrintWidth and PrintHeight are read-only ints with no
        /// setters.
        /// </summary>
        [DispId(0x6803067f)]
        int MarginHeight { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803067f)] get; }
        [DispId(0x6803067e)]
        int MarginWidth { [DispId(0x6803067e), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803067d)]
        int PrintWidth { [DispId(0x6803067d), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803067c)]
        int PrintHeight { [DispId(0x6803067c), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Takes an RTF file name by in/out reference and returns nothing.
        /// </summary>
        [DispId(0x6003073c), MethodImpl(MethodImplOptions.InternalCall)]
        void ShowRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string RTFFile);
        [DispId(0x6803067b)]
        bool ShowEmailAutomaticUI { [DispId(0x6803067b), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803067b)] [param: In] set; }
        /// <summary>
        /// Position and Radius are VARIANTs, while the start, end and aspect values are plain
        /// floats by reference. All six are required.
        /// </summary>
        [DispId(0x60030743), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArc([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, [In, Out] ref float dStart, [In, Out] ref float dEnd, [In, Out] ref float dAspect);
        /// <summary>
        /// The DispIds jump here away from the descending run above. That is harmless for late
        /// binding, which looks members up by id, while the vtable still follows declaration order.
        /// </summary>
        [DispId(0x68030745)]
        bool ShowInTaskBar { [DispId(0x68030745), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030745)] [param: In] set; }
        /// <summary>
        /// Collate is exchanged as an int, not a bool.
        /// </summary>
        [DispId(0x68030747)]
        int Collate { [DispId(0x68030747), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030747)] [param: In] set; }
        /// <summary>
        /// OutputFileType is a split pair with a by-reference setter, unlike ShowExportList, which
        /// uses the same enum through a property.
        /// </summary>
        [DispId(0x6803074a), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        ePreviewExport get_OutputFileType();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803074a), SpecialName]
        void set_OutputFileType([In, Out] ref ePreviewExport p0);
        /// <summary>
        /// Despite the Set prefix this is a bool property pair, so callers use get_SetPrintToFile()
        /// and set_SetPrintToFile(ref value).
        /// </summary>
        [DispId(0x68030749), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_SetPrintToFile();
        [DispId(0x68030749), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void set_SetPrintToFile([In, Out] ref bool p0);
        /// <summary>
        /// MaxUserText is read-only. PDFCompression below is a read/write int.
        /// </summary>
        [DispId(0x6803074c)]
        int MaxUserText { [DispId(0x6803074c), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803074d)]
        int PDFCompression { [DispId(0x6803074d), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803074d)] [param: In] set; }
        /// <summary>
        /// Takes a file name by in/out reference. Icon above takes a StdPicture instead.
        /// </summary>
        [DispId(0x60030750), MethodImpl(MethodImplOptions.InternalCall)]
        void IconFilename([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

    }
}
