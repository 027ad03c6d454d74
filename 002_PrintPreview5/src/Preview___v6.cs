#pragma warning disable 1591

namespace PrintPreview5
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identifier the runtime asks the COM object for when an object is
    /// cast to this interface; if it does not match, the cast throws InvalidCastException. FHidden
    /// only marks the type as hidden in type library browsers.
    /// </summary>
    [GuidAttribute("DD146D8C-18C3-46C6-8019-B8D89FA65F3D")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public interface Preview___v6
    {
        
        // Methods:
        [DispId(1610811106)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool Authorize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);
        
        /// <summary>
        /// Explicit accessor methods stand in for a COM property here, so C# callers write
        /// set_RightToLeft(ref value) instead of using property syntax. The setter shares its
        /// DispId with the getter below. Because the parameter is [In, Out] by ref, the callee may
        /// write back into the caller's variable. C# also lets ref be omitted on calls to COM
        /// interface methods, and then a temporary copy is passed and any written-back value is
        /// lost.
        /// </summary>
        [DispId(1745028833)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_RightToLeft([In, Out] ref bool p0);
        
        /// <summary>
        /// Returns the flag that set_RightToLeft stores under the same DispId; the runtime converts
        /// the COM VARIANT_BOOL result into a managed bool.
        /// </summary>
        [DispId(1745028833)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_RightToLeft();
        
        /// <summary>
        /// Integer position passed by reference; the value is sent as a 32-bit int with no unit
        /// conversion on the managed side.
        /// </summary>
        [DispId(1745028832)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_TopPositionPreviewWindow([In, Out] ref int p0);
        
        /// <summary>
        /// Getter half of the TopPositionPreviewWindow pair; both halves carry the same DispId.
        /// </summary>
        [DispId(1745028832)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_TopPositionPreviewWindow();
        
        /// <summary>
        /// Setter for the left coordinate, declared like its top counterpart above with a
        /// by-reference 32-bit int.
        /// </summary>
        [DispId(1745028831)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_LeftPositionPreviewWindow([In, Out] ref int p0);
        
        /// <summary>
        /// Reads back the left coordinate as a plain int.
        /// </summary>
        [DispId(1745028831)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_LeftPositionPreviewWindow();
        
        /// <summary>
        /// By-reference bool setter for QuitAfterPrint; it is marshaled as VARIANT_BOOL, the
        /// default for bools on COM interfaces.
        /// </summary>
        [DispId(1745028830)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_QuitAfterPrint([In, Out] ref bool p0);
        
        /// <summary>
        /// Getter paired with set_QuitAfterPrint through the shared DispId.
        /// </summary>
        [DispId(1745028830)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_QuitAfterPrint();
        
        /// <summary>
        /// Unlike the explicit get_/set_ pairs above, this is a real C# property, so it can be read
        /// and assigned with normal syntax. Its setter value is In only, so nothing is written back
        /// to the caller.
        /// </summary>
        [DispId(1745028829)]
        bool ShowTrayIcon
        {
            // Getter slot of the ShowTrayIcon property; it carries the same DispId as the setter.
            [DispId(1745028829)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            // Setter slot; [param: In] marks the implicit value parameter as input only.
            [DispId(1745028829)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Returns the output file name as a BSTR, which the runtime turns into a managed string
        /// and then frees.
        /// </summary>
        [DispId(1745028828)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_OutputFile();
        
        /// <summary>
        /// Takes the file name by reference as a BSTR, so the callee may replace the caller's
        /// string on return.
        /// </summary>
        [DispId(1745028828)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_OutputFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the OutputType enum value stored under this DispId.
        /// </summary>
        [DispId(1745028827)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        OutputType get_Output();
        
        /// <summary>
        /// Takes the OutputType by reference. Any integer cast to the enum is marshaled unchanged;
        /// the managed side does no range check.
        /// </summary>
        [DispId(1745028827)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_Output([In, Out] ref OutputType p0);
        
        /// <summary>
        /// Both parameters are optional, so a C# call can omit them and the compiler passes
        /// OutputType.prOTDefault and ePaperBin.prBNDefault. For example, EndDocument() sends those
        /// two defaults, while EndDocument(OutputType.prOTDefault, someBin) overrides only the bin.
        /// </summary>
        [DispId(1610811107)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EndDocument([In, Out, Optional, DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [In, Out, Optional, DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);
        
        /// <summary>
        /// Getter for the WindowStateType value shared with set_WindowState below.
        /// </summary>
        [DispId(1745028826)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        WindowStateType get_WindowState();
        
        /// <summary>
        /// By-reference WindowStateType setter, declared like the other explicit enum setters.
        /// </summary>
        [DispId(1745028826)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_WindowState([In, Out] ref WindowStateType p0);
        
        /// <summary>
        /// Takes a LanguageType by reference. There is no matching getter in this interface.
        /// </summary>
        [DispId(1610811108)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetLanguage([In, Out] ref LanguageType Language);
        
        /// <summary>
        /// Takes the printer name as a by-reference BSTR. It has its own DispId and is separate
        /// from the PrinterName accessor pair below.
        /// </summary>
        [DispId(1610811109)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetPrinter([In, Out, MarshalAs(UnmanagedType.BStr)] ref string PrinterName);
        
        /// <summary>
        /// Getter for PrinterName; the returned BSTR is converted to a managed string.
        /// </summary>
        [DispId(1745028825)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_PrinterName();
        
        /// <summary>
        /// Setter for PrinterName; the string goes by reference and may come back changed.
        /// </summary>
        [DispId(1745028825)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PrinterName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Indexed getter: pageName is an optional VARIANT, so omitting it makes C# pass
        /// Type.Missing, which reaches the callee as a missing-parameter VARIANT.
        /// </summary>
        [DispId(1745028824)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePaperBin get_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// Indexed setter: the index pageName comes first and the new ePaperBin value p1 second.
        /// Both are optional; an omitted p1 is passed as the enum's default value.
        /// </summary>
        [DispId(1745028824)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperBin p1);
        
        /// <summary>
        /// Indexed getter for ePaperSize, shaped like get_PaperBin with an optional VARIANT page
        /// name.
        /// </summary>
        [DispId(1745028823)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePaperSize get_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// Indexed setter for paper size: optional page name first, optional ePaperSize value
        /// second, both by reference.
        /// </summary>
        [DispId(1745028823)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperSize p1);
        
        /// <summary>
        /// By-reference ePagesOpt setter; here the setter is declared before its getter, and that
        /// order is kept as written.
        /// </summary>
        [DispId(1745028822)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PagesOpt([In, Out] ref ePagesOpt p0);
        
        /// <summary>
        /// Getter for PagesOpt under the same DispId as the setter above.
        /// </summary>
        [DispId(1745028822)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePagesOpt get_PagesOpt();
        
        /// <summary>
        /// By-reference eOddEven setter.
        /// </summary>
        [DispId(1745028821)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_OddEven([In, Out] ref eOddEven p0);
        
        /// <summary>
        /// Returns the eOddEven value for this DispId.
        /// </summary>
        [DispId(1745028821)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        eOddEven get_OddEven();
        
        /// <summary>
        /// By-reference eOrientOpt setter; it is a different member from the eOrientation pair
        /// declared further down.
        /// </summary>
        [DispId(1745028820)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_OrientOpt([In, Out] ref eOrientOpt p0);
        
        /// <summary>
        /// Getter for OrientOpt.
        /// </summary>
        [DispId(1745028820)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        eOrientOpt get_OrientOpt();
        
        /// <summary>
        /// Takes the page range text as a by-reference BSTR; the managed side does not parse or
        /// check its format.
        /// </summary>
        [DispId(1745028819)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageRange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the page range string.
        /// </summary>
        [DispId(1745028819)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_PageRange();
        
        /// <summary>
        /// Read-only float property with a getter and no setter, so assigning it does not compile.
        /// </summary>
        [DispId(1745028818)]
        float TwipsPerPixelX
        {
            [DispId(1745028818)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only vertical counterpart of TwipsPerPixelX, also returned as a float.
        /// </summary>
        [DispId(1745028817)]
        float TwipsPerPixelY
        {
            [DispId(1745028817)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Measures a string passed by reference as a BSTR and returns a 32-bit int; the result
        /// depends on state held by the COM object, not on anything computed here.
        /// </summary>
        [DispId(1610811110)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int TextHeight([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Width counterpart of TextHeight, with the same by-reference string argument and int
        /// result.
        /// </summary>
        [DispId(1610811111)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int TextWidth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Read-write bool property marshaled as VARIANT_BOOL; its setter takes the value by value.
        /// </summary>
        [DispId(1745028816)]
        bool ShowPrintButton
        {
            [DispId(1745028816)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028816)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Another read-write bool property with In-only setter semantics.
        /// </summary>
        [DispId(1745028815)]
        bool ShowPrintDirectButton
        {
            [DispId(1745028815)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028815)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028814)]
        bool ShowFindButton
        {
            [DispId(1745028814)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028814)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028813)]
        bool ShowMailButton
        {
            [DispId(1745028813)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028813)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028812)]
        bool ShowZoomButton
        {
            [DispId(1745028812)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028812)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028811)]
        bool ShowToolbar
        {
            [DispId(1745028811)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028811)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028810)]
        bool ShowStatusBar
        {
            [DispId(1745028810)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028810)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-only string property; its getter return is marshaled as a BSTR.
        /// </summary>
        [DispId(1745028809)]
        string Version
        {
            [DispId(1745028809)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-write property typed as the ZoomType enum; the setter passes the enum value by
        /// value.
        /// </summary>
        [DispId(1745028808)]
        ZoomType Zoom
        {
            [DispId(1745028808)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028808)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028807)]
        bool ShowPrintToFile
        {
            [DispId(1745028807)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028807)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028806)]
        bool ShowPrintOrientation
        {
            [DispId(1745028806)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028806)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028805)]
        bool ShowPaperSizeSelection
        {
            [DispId(1745028805)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028805)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property declared like ShowPrintButton.
        /// </summary>
        [DispId(1745028804)]
        bool ShowPrinterSetup
        {
            [DispId(1745028804)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028804)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// String property whose setter value is marshaled In only as a BSTR, so assigning Caption
        /// never changes the caller's string.
        /// </summary>
        [DispId(1745028803)]
        string Caption
        {
            [DispId(1745028803)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028803)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// Looks up a BSTR by an int identifier passed by reference. Identifiers have no range
        /// check on the managed side.
        /// </summary>
        [DispId(1610811112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string GetInterfaceText([In, Out] ref int Id);
        
        /// <summary>
        /// Stores text for an int identifier; both the identifier and the text are passed by
        /// reference.
        /// </summary>
        [DispId(1610811113)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetInterfaceText([In, Out] ref int Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Read-write 32-bit int property; no range is enforced by this declaration.
        /// </summary>
        [DispId(1745028802)]
        int Copies
        {
            [DispId(1745028802)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028802)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write property typed as the CharsetType enum.
        /// </summary>
        [DispId(1745028801)]
        CharsetType Charset
        {
            [DispId(1745028801)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028801)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028800)]
        bool Modal
        {
            [DispId(1745028800)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028800)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028799)]
        bool ShowStatusBarIcon
        {
            [DispId(1745028799)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028799)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028798)]
        bool AllowMouseToZoom
        {
            [DispId(1745028798)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028798)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028797)]
        bool MouseWheel
        {
            [DispId(1745028797)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028797)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028796)]
        bool ToolbarIE4
        {
            [DispId(1745028796)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028796)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write property typed as PrintQualityType.
        /// </summary>
        [DispId(1745028795)]
        PrintQualityType PrintQuality
        {
            [DispId(1745028795)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028795)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write property typed as ColorModeType.
        /// </summary>
        [DispId(1745028794)]
        ColorModeType ColorMode
        {
            [DispId(1745028794)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028794)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-only BSTR property; it has no setter.
        /// </summary>
        [DispId(1745028793)]
        string DeviceName
        {
            [DispId(1745028793)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only BSTR property declared like DeviceName.
        /// </summary>
        [DispId(1745028792)]
        string DriverName
        {
            [DispId(1745028792)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only BSTR property declared like DeviceName.
        /// </summary>
        [DispId(1745028791)]
        string Port
        {
            [DispId(1745028791)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028790)]
        bool AllowPrinterDialog
        {
            [DispId(1745028790)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028790)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028789)]
        bool DirectPrinting
        {
            [DispId(1745028789)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028789)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028788)]
        bool ShowCopyClipboardButton
        {
            [DispId(1745028788)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028788)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028787)]
        bool ShowCustomButton
        {
            [DispId(1745028787)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028787)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing, so any effect is visible only through the COM
        /// object's own state or events.
        /// </summary>
        [DispId(1610811115)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GenerateCustomButton();
        
        /// <summary>
        /// Parameterless void call with its own DispId.
        /// </summary>
        [DispId(1610811116)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GenerateEndPrint();
        
        /// <summary>
        /// Parameterless void call with its own DispId.
        /// </summary>
        [DispId(1610811117)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GeneratePrintCancel();
        
        /// <summary>
        /// Passes an OLE picture object by reference as an interface pointer, not as a copied
        /// bitmap.
        /// </summary>
        [DispId(1610811118)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetStatusBarIcon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// Takes a stdole.StdPicture by reference as an interface pointer, like SetStatusBarIcon.
        /// </summary>
        [DispId(1610811119)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetEMailFormPicture([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture bmp);
        
        /// <summary>
        /// A method, not a property, even though it is named like one: it takes a picture by
        /// reference and returns nothing.
        /// </summary>
        [DispId(1610811120)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Icon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028786)]
        bool ShowArrows
        {
            [DispId(1745028786)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028786)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Unlike most members, both arguments are In only and passed by value, so literals work
        /// directly, as in ConvertToTwip(scale, 2.5f). The conversion itself happens inside the COM
        /// object.
        /// </summary>
        [DispId(1610811125)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);
        
        /// <summary>
        /// Inverse-direction partner of ConvertToTwip with the same by-value signature and a float
        /// result.
        /// </summary>
        [DispId(1610811126)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);
        
        /// <summary>
        /// Takes an input string and a VBA.Collection, both by reference, and returns a BSTR. The
        /// collection goes across as a COM interface pointer.
        /// </summary>
        [DispId(1610811127)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string Substitution([In, Out, MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Params);
        
        /// <summary>
        /// Read-write int property.
        /// </summary>
        [DispId(1745028785)]
        int PageWidth
        {
            [DispId(1745028785)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028785)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write int property declared like PageWidth.
        /// </summary>
        [DispId(1745028784)]
        int PageHeight
        {
            [DispId(1745028784)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028784)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Getter for the eOrientation value; it is a separate member from OrientOpt.
        /// </summary>
        [DispId(1745028783)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        eOrientation get_Orientation();
        
        /// <summary>
        /// By-reference eOrientation setter.
        /// </summary>
        [DispId(1745028783)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_Orientation([In, Out] ref eOrientation p0);
        
        /// <summary>
        /// Getter for the ShowPrintable flag, exposed through explicit accessors rather than a C#
        /// property.
        /// </summary>
        [DispId(1745028782)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_ShowPrintable();
        
        /// <summary>
        /// By-reference bool setter for ShowPrintable.
        /// </summary>
        [DispId(1745028782)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_ShowPrintable([In, Out] ref bool p0);
        
        /// <summary>
        /// Returns a plain int; unlike BorderColor and the other color members, it carries no
        /// OLE_COLOR alias.
        /// </summary>
        [DispId(1745028781)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_ShowPrintableColor();
        
        /// <summary>
        /// By-reference int setter paired with get_ShowPrintableColor.
        /// </summary>
        [DispId(1745028781)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_ShowPrintableColor([In, Out] ref int p0);
        
        /// <summary>
        /// Every parameter is optional. Omitted VARIANT margins and header or footer sizes are
        /// passed as Type.Missing, and an omitted vPageSize is passed as the enum's default value.
        /// For example, AddPage() sends six missing VARIANTs plus that default page size. The
        /// result comes back as a BSTR.
        /// </summary>
        [DispId(1610811128)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                    [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Same margin and header or footer VARIANT parameters as AddPage but without a page size
        /// argument; it has its own DispId and also returns a BSTR.
        /// </summary>
        [DispId(1610811129)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string NewPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);
        
        /// <summary>
        /// Getter for ShowBorder.
        /// </summary>
        [DispId(1745028780)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_ShowBorder();
        
        /// <summary>
        /// By-reference bool setter for ShowBorder.
        /// </summary>
        [DispId(1745028780)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_ShowBorder([In, Out] ref bool p0);
        
        /// <summary>
        /// Text is a VARIANT that defaults to an empty string, the positions are optional VARIANTs,
        /// Align defaults to prALLeft and etsStep to prASLine. Calling AddTextAt("Total") therefore
        /// sends the text, two missing positions and those two enum defaults.
        /// </summary>
        [DispId(1610811130)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddTextAt(
                    [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, 
                    [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Returns the current frame as a BSTR, while CurrentX and CurrentY below are ints.
        /// </summary>
        [DispId(1745028779)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_CurrentFrame();
        
        /// <summary>
        /// Sets the current frame by passing its BSTR by reference.
        /// </summary>
        [DispId(1745028779)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_CurrentFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the current page as a BSTR.
        /// </summary>
        [DispId(1745028778)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_CurrentPage();
        
        /// <summary>
        /// Sets the current page by passing a BSTR by reference.
        /// </summary>
        [DispId(1745028778)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_CurrentPage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the current X position as an int.
        /// </summary>
        [DispId(1745028777)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_CurrentX();
        
        /// <summary>
        /// Sets the X position through a by-reference int.
        /// </summary>
        [DispId(1745028777)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_CurrentX([In, Out] ref int p0);
        
        /// <summary>
        /// Returns the current Y position as an int.
        /// </summary>
        [DispId(1745028776)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_CurrentY();
        
        /// <summary>
        /// Sets the Y position through a by-reference int.
        /// </summary>
        [DispId(1745028776)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_CurrentY([In, Out] ref int p0);
        
        /// <summary>
        /// Passes a file name by reference and returns a BSTR.
        /// </summary>
        [DispId(1610811131)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string RtfImport([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// sData is the only required argument; position and size are optional VARIANTs, so any of
        /// them can be left out and arrives as Type.Missing.
        /// </summary>
        [DispId(1610811132)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string ParaText(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Margins are exchanged as VARIANTs, so the getter returns a boxed value whose runtime
        /// type follows the VARIANT the COM object returns. Convert it with Convert.ToInt32 or
        /// similar rather than casting straight to one numeric type.
        /// </summary>
        [DispId(1745028775)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageMarginLeft();
        
        /// <summary>
        /// Setter takes any boxed value by reference; the runtime turns the managed boxed type into
        /// a VARIANT, for example an int becomes VT_I4.
        /// </summary>
        [DispId(1745028775)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageMarginLeft([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// VARIANT getter for the right margin, with the same boxing rules as get_PageMarginLeft.
        /// </summary>
        [DispId(1745028774)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageMarginRight();
        
        /// <summary>
        /// VARIANT setter for the right margin.
        /// </summary>
        [DispId(1745028774)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageMarginRight([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// VARIANT getter for the top margin.
        /// </summary>
        [DispId(1745028773)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageMarginTop();
        
        /// <summary>
        /// VARIANT setter for the top margin.
        /// </summary>
        [DispId(1745028773)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageMarginTop([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Read-only property returning a boxed VARIANT; there is no setter.
        /// </summary>
        [DispId(1745028772)]
        object PageInsideWidth
        {
            [DispId(1745028772)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only VARIANT property declared like PageInsideWidth.
        /// </summary>
        [DispId(1745028771)]
        object PageInsideHeight
        {
            [DispId(1745028771)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// VARIANT getter for the bottom margin. It sits apart from the other margin members, and
        /// its slot order follows the declaration.
        /// </summary>
        [DispId(1745028770)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageMarginBottom();
        
        /// <summary>
        /// VARIANT setter for the bottom margin.
        /// </summary>
        [DispId(1745028770)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageMarginBottom([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Read-only VARIANT property.
        /// </summary>
        [DispId(1745028769)]
        object PageInsideLeft
        {
            [DispId(1745028769)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only VARIANT property.
        /// </summary>
        [DispId(1745028768)]
        object PageInsideTop
        {
            [DispId(1745028768)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only VARIANT property.
        /// </summary>
        [DispId(1745028767)]
        object PageInsideRight
        {
            [DispId(1745028767)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only VARIANT property.
        /// </summary>
        [DispId(1745028766)]
        object PageInsideBottom
        {
            [DispId(1745028766)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Header size setter taking a VARIANT by reference; as with PagesOpt, the setter is
        /// declared before its getter.
        /// </summary>
        [DispId(1745028765)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageHeaderSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Header size getter returning a boxed VARIANT.
        /// </summary>
        [DispId(1745028765)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageHeaderSize();
        
        /// <summary>
        /// Footer size setter taking a VARIANT by reference.
        /// </summary>
        [DispId(1745028764)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageFooterSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Footer size getter returning a boxed VARIANT.
        /// </summary>
        [DispId(1745028764)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_PageFooterSize();
        
        /// <summary>
        /// OLE_COLOR is a 32-bit value, so it is typed uint; the alias records the COM type without
        /// changing how the value is marshaled.
        /// </summary>
        [DispId(1745028763)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_BorderColor();
        
        /// <summary>
        /// By-reference OLE_COLOR setter for BorderColor.
        /// </summary>
        [DispId(1745028763)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_BorderColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Getter for the ePageNoType value.
        /// </summary>
        [DispId(1745028762)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePageNoType get_PageNumberType();
        
        /// <summary>
        /// By-reference ePageNoType setter.
        /// </summary>
        [DispId(1745028762)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageNumberType([In, Out] ref ePageNoType p0);
        
        /// <summary>
        /// sText is required. Both positions are optional VARIANTs, MaxPages defaults to false and
        /// Align to prALLeft. Unlike AddTextAt, it returns nothing.
        /// </summary>
        [DispId(1610811133)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddPageNumberAt(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool MaxPages, 
                    [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);
        
        /// <summary>
        /// bMaxpages is optional and defaults to false; the result is a BSTR.
        /// </summary>
        [DispId(1610811134)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string Page([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        
        /// <summary>
        /// Same signature as Page under a different DispId.
        /// </summary>
        [DispId(1610811135)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string PageNumber([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        
        /// <summary>
        /// Font size is exchanged as a boxed VARIANT rather than a numeric type.
        /// </summary>
        [DispId(1745028761)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_FontSize();
        
        /// <summary>
        /// Takes the font size as a VARIANT by reference.
        /// </summary>
        [DispId(1745028761)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Getter for FontBold.
        /// </summary>
        [DispId(1745028760)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_FontBold();
        
        /// <summary>
        /// By-reference bool setter for FontBold.
        /// </summary>
        [DispId(1745028760)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontBold([In, Out] ref bool p0);
        
        /// <summary>
        /// Getter for FontItalic.
        /// </summary>
        [DispId(1745028759)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_FontItalic();
        
        /// <summary>
        /// By-reference bool setter for FontItalic.
        /// </summary>
        [DispId(1745028759)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontItalic([In, Out] ref bool p0);
        
        /// <summary>
        /// Getter for FontStrikethru.
        /// </summary>
        [DispId(1745028758)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_FontStrikethru();
        
        /// <summary>
        /// By-reference bool setter for FontStrikethru.
        /// </summary>
        [DispId(1745028758)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontStrikethru([In, Out] ref bool p0);
        
        /// <summary>
        /// Getter for FontUnderline.
        /// </summary>
        [DispId(1745028757)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_FontUnderline();
        
        /// <summary>
        /// By-reference bool setter for FontUnderline.
        /// </summary>
        [DispId(1745028757)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontUnderline([In, Out] ref bool p0);
        
        /// <summary>
        /// Returns the font name as a BSTR.
        /// </summary>
        [DispId(1745028756)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string get_FontName();
        
        /// <summary>
        /// Sets the font name through a by-reference BSTR.
        /// </summary>
        [DispId(1745028756)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FontName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the draw width as a boxed VARIANT.
        /// </summary>
        [DispId(1745028755)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        object get_DrawWidth();
        
        /// <summary>
        /// Sets the draw width through a by-reference VARIANT.
        /// </summary>
        [DispId(1745028755)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_DrawWidth([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// All four coordinates are required VARIANTs; only lbLineBox is optional and defaults to
        /// prLBLine.
        /// </summary>
        [DispId(1610811136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawLine(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, 
                    [In, Out, Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);
        
        /// <summary>
        /// Centre and radius are all required VARIANTs; the result is a BSTR.
        /// </summary>
        [DispId(1610811137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawCircle(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// Takes two centre coordinates and two radii, all required VARIANTs.
        /// </summary>
        [DispId(1610811138)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawEllipse(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);
        
        /// <summary>
        /// Accepts a single VARIANT, so the point data is wrapped in one boxed value. A managed
        /// array would be marshaled as a SAFEARRAY inside that VARIANT.
        /// </summary>
        [DispId(1610811139)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawPolygon([In, Out, MarshalAs(UnmanagedType.Struct)] ref object ply);
        
        /// <summary>
        /// Four corner coordinates and a radius, all required VARIANTs.
        /// </summary>
        [DispId(1610811140)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawRoundRect(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// pix is a BSTR and StoreType an eStoreType, both required. Position is required and size
        /// is optional.
        /// </summary>
        [DispId(1610811141)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawPicture(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, 
                    [In, Out] ref eStoreType StoreType, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Takes the picture as a StdPicture interface pointer instead of the string form used by
        /// DrawPicture; its position and size parameters follow the same pattern.
        /// </summary>
        [DispId(1610811142)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawPictureMemory(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture pix, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// SetName, SymbolId and vParam are required; position and size are optional VARIANTs.
        /// </summary>
        [DispId(1610811143)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawSymbol(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);
        
        /// <summary>
        /// Arrow types and sizes for the start and end come before the four required line
        /// coordinates; no parameter is optional.
        /// </summary>
        [DispId(1610811144)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawArrow(
                    [In, Out] ref eArrowType atStart, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeStart, 
                    [In, Out] ref eArrowType atEnd, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2);
        
        /// <summary>
        /// Takes a required VARIANT X and Y and returns a BSTR.
        /// </summary>
        [DispId(1610811145)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawPSet(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);
        
        /// <summary>
        /// OldPage is optional and defaults to an empty string.
        /// </summary>
        [DispId(1610811146)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddPageTemplate([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);
        
        /// <summary>
        /// Takes no arguments and returns a single BSTR.
        /// </summary>
        [DispId(1610811147)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string GetAllStyles();
        
        /// <summary>
        /// Takes a style name by reference as a BSTR.
        /// </summary>
        [DispId(1610811148)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ApplyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        
        /// <summary>
        /// Only Name is required. Each of the seven other settings is an optional VARIANT, so
        /// AddStyle("Head", FontSize: 14) sends 14 boxed as an int and Type.Missing for the other
        /// six.
        /// </summary>
        [DispId(1610811149)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddStyle(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontName, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontSize, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Bold, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Underline, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Italic, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ForeColor, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object BackColor);
        
        /// <summary>
        /// Takes the style and property names as BSTRs and the new value as a VARIANT, all three
        /// required.
        /// </summary>
        [DispId(1610811150)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ModifyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        
        /// <summary>
        /// Takes a file name by reference and returns a BSTR.
        /// </summary>
        [DispId(1610811151)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string FileToString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Getter for TextRotation as an int.
        /// </summary>
        [DispId(1745028754)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_TextRotation();
        
        /// <summary>
        /// By-reference int setter for TextRotation.
        /// </summary>
        [DispId(1745028754)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_TextRotation([In, Out] ref int p0);
        
        /// <summary>
        /// Getter for the eLeadingType value.
        /// </summary>
        [DispId(1745028753)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        eLeadingType get_LeadingType();
        
        /// <summary>
        /// By-reference eLeadingType setter.
        /// </summary>
        [DispId(1745028753)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_LeadingType([In, Out] ref eLeadingType p0);
        
        /// <summary>
        /// Getter returning a double, the only double-typed member here.
        /// </summary>
        [DispId(1745028752)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double get_LeadingVal();
        
        /// <summary>
        /// By-reference double setter for LeadingVal.
        /// </summary>
        [DispId(1745028752)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_LeadingVal([In, Out] ref double p0);
        
        /// <summary>
        /// Both arguments are COM interface pointers, an MSXML2 DOM document and an ADODB
        /// recordset, passed by reference.
        /// </summary>
        [DispId(1610811152)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void FormADO([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// Takes a file name and returns an MSXML2.IXMLDOMDocument2 interface, which the runtime
        /// wraps in a managed proxy.
        /// </summary>
        [DispId(1610811153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        MSXML2.IXMLDOMDocument2 ReadForm([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes the XML document, a VBA.Collection and two VARIANT start coordinates, all of them
        /// required.
        /// </summary>
        [DispId(1610811154)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void FormDisplay(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, 
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colParam, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xStart, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yStart);
        
        /// <summary>
        /// Takes two BSTRs by reference and returns nothing.
        /// </summary>
        [DispId(1610811155)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DocInfoSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Value);
        
        /// <summary>
        /// Takes an item name and returns a BSTR.
        /// </summary>
        [DispId(1610811156)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DocInfoGet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item);
        
        /// <summary>
        /// Takes three required BSTRs and returns a BSTR.
        /// </summary>
        [DispId(1610811157)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddReference(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Page, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Frame, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Element);
        
        /// <summary>
        /// This and the five Export methods after it share one shape: a single by-reference BSTR
        /// location and no return value.
        /// </summary>
        [DispId(1610811158)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportBMP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same by-reference location signature as ExportBMP.
        /// </summary>
        [DispId(1610811159)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportJPG([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same by-reference location signature as ExportBMP.
        /// </summary>
        [DispId(1610811160)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportHTML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same by-reference location signature as ExportBMP.
        /// </summary>
        [DispId(1610811161)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportPDF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same by-reference location signature as ExportBMP.
        /// </summary>
        [DispId(1610811162)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same by-reference location signature as ExportBMP.
        /// </summary>
        [DispId(1610811163)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ExportText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Text and bct are required and the box is made of optional VARIANTs. bAddCheckDigit is
        /// optional with no declared default, so leaving it out passes false, the default bool.
        /// </summary>
        [DispId(1610811164)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddBarCode(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, 
                    [In, Out] ref BarCodeType bct, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, 
                    [In, Out, Optional] ref bool bAddCheckDigit);
        
        /// <summary>
        /// OLE_COLOR getter for BackColor returned as uint.
        /// </summary>
        [DispId(1745028751)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_BackColor();
        
        /// <summary>
        /// By-reference OLE_COLOR setter for BackColor.
        /// </summary>
        [DispId(1745028751)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_BackColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// OLE_COLOR getter for ForeColor.
        /// </summary>
        [DispId(1745028750)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_ForeColor();
        
        /// <summary>
        /// By-reference OLE_COLOR setter for ForeColor.
        /// </summary>
        [DispId(1745028750)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_ForeColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// OLE_COLOR getter for FillColor.
        /// </summary>
        [DispId(1745028749)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_FillColor();
        
        /// <summary>
        /// By-reference OLE_COLOR setter for FillColor.
        /// </summary>
        [DispId(1745028749)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FillColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Typed as uint with the OLE_COLOR alias, like the color members around it.
        /// </summary>
        [DispId(1745028748)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_FillStyle();
        
        /// <summary>
        /// By-reference uint setter for FillStyle.
        /// </summary>
        [DispId(1745028748)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FillStyle([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// OLE_COLOR getter for LineColor.
        /// </summary>
        [DispId(1745028747)]
        [SpecialName]
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        uint get_LineColor();
        
        /// <summary>
        /// By-reference OLE_COLOR setter for LineColor.
        /// </summary>
        [DispId(1745028747)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_LineColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns a VBRUN.DrawStyleConstants value rather than an enum from this namespace.
        /// </summary>
        [DispId(1745028746)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        VBRUN.DrawStyleConstants get_LineType();
        
        /// <summary>
        /// By-reference VBRUN.DrawStyleConstants setter.
        /// </summary>
        [DispId(1745028746)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_LineType([In, Out] ref VBRUN.DrawStyleConstants p0);
        
        /// <summary>
        /// Parameterless void call.
        /// </summary>
        [DispId(1610811165)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ClearFrame();
        
        /// <summary>
        /// Takes an MSXML2 document interface by reference.
        /// </summary>
        [DispId(1610811166)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadXML([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml);
        
        /// <summary>
        /// Takes a file name instead of a document; it has a DispId of its own, separate from
        /// LoadXML.
        /// </summary>
        [DispId(1610811167)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadXMLFromFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes a by-reference BSTR file name.
        /// </summary>
        [DispId(1610811168)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Parameterless void call.
        /// </summary>
        [DispId(1610811169)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void NewReport();
        
        /// <summary>
        /// Two VBA.Collection interfaces are required, CX and CY are optional VARIANTs and etsStep
        /// defaults to prASLine; the bool result is converted from VARIANT_BOOL.
        /// </summary>
        [DispId(1610811170)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool Tabulate(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldValues, 
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CX, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CY, 
                    [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Every argument is an optional VARIANT, so any subset can be passed with named arguments
        /// and the rest arrive as Type.Missing.
        /// </summary>
        [DispId(1610811171)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ModifyReport(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object GroupCol, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);
        
        /// <summary>
        /// The recordset is required. Headers and bWidths default to false and etsStep to prASLine.
        /// </summary>
        [DispId(1610811172)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RecordsetReport(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool Headers, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool bWidths, 
                    [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Takes only an ADODB recordset by reference.
        /// </summary>
        [DispId(1610811173)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ReportHeaders([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// All ten parameters are required and by reference. Fmt is the only loosely typed one, a
        /// VARIANT; the widths and spacings are ints and the alignment, format and calculation
        /// kinds are enums.
        /// </summary>
        [DispId(1610811174)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void NewColumn(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Title, 
                    [In, Out] ref int ColWidth, 
                    [In, Out] ref int ColSpaceLeft, 
                    [In, Out] ref int ColSpaceRight, 
                    [In, Out] ref int DecSpace, 
                    [In, Out] ref eColAlign Align, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Fmt, 
                    [In, Out] ref eFormatType FormatType, 
                    [In, Out] ref eCalcType CalcType);
        
        /// <summary>
        /// Only Id is required. Omitted int parameters and the three enum parameters are sent as
        /// -1, and omitted Title and Fmt as Type.Missing. For example, ModifyColumn("A", ColWidth:
        /// 1440) sends 1440 for the width and -1 for ColSpaceLeft, ColSpaceRight and DecSpace.
        /// </summary>
        [DispId(1610811175)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ModifyColumn(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColWidth, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int DecSpace, 
                    [In, Out, Optional, DefaultParameterValue(((eColAlign)(-1)))] ref eColAlign Align, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, 
                    [In, Out, Optional, DefaultParameterValue(((eFormatType)(-1)))] ref eFormatType FormatType, 
                    [In, Out, Optional, DefaultParameterValue(((eCalcType)(-1)))] ref eCalcType CalcType);
        
        /// <summary>
        /// Parameterless void call.
        /// </summary>
        [DispId(1610811176)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void About();
        
        /// <summary>
        /// Name is required and Line defaults to false; the result is a BSTR.
        /// </summary>
        [DispId(1610811177)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string GetStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, DefaultParameterValue(false)] ref bool Line);
        
        /// <summary>
        /// Returns an int and takes no arguments.
        /// </summary>
        [DispId(1610811178)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int TotalPages();
        
        /// <summary>
        /// Parameterless void call.
        /// </summary>
        [DispId(1610811179)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void KillDoc();
        
        /// <summary>
        /// start is required and nEnd defaults to -1, so DeletePage(3) sends start 3 and nEnd -1.
        /// </summary>
        [DispId(1610811180)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DeletePage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// Same start and nEnd signature as DeletePage, with nEnd defaulting to -1.
        /// </summary>
        [DispId(1610811181)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ClearPage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// Text is required. Color is optional with no declared default, so an omitted color is
        /// sent as 0; the font name defaults to an empty string, and bold and italic to false.
        /// </summary>
        [DispId(1610811182)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Watermark([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In, Out, Optional, DefaultParameterValue(false)] ref bool bBold, [In, Out, Optional, DefaultParameterValue(false)] ref bool bItalic);
        
        /// <summary>
        /// Grid is marshaled as an IDispatch pointer, so any late-bound COM object can be passed;
        /// etsStep defaults to prASLine.
        /// </summary>
        [DispId(1610811183)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GridReport([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Takes a VARIANT by reference and returns an int.
        /// </summary>
        [DispId(1610811184)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int C_Twips([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// Getter typed as ePaperSize, distinct from the indexed PaperSize accessors above, which
        /// take a page name.
        /// </summary>
        [DispId(1745028745)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePaperSize get_PageSize();
        
        /// <summary>
        /// By-reference ePaperSize setter with no index parameter.
        /// </summary>
        [DispId(1745028745)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_PageSize([In, Out] ref ePaperSize p0);
        
        /// <summary>
        /// Name and all four placement VARIANTs are required; the result is a BSTR.
        /// </summary>
        [DispId(1610811185)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddFrame(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);
        
        /// <summary>
        /// Same optional shape as AddPage, with six VARIANTs and an ePaperSize, but differently
        /// named margin parameters and its own DispId, so named-argument calls must use these
        /// names.
        /// </summary>
        [DispId(1610811186)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string AddFirstPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                    [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Parameterless call returning an int.
        /// </summary>
        [DispId(1610811187)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int ParaNextY();
        
        /// <summary>
        /// This and the next three are parameterless int methods, not properties, so they are
        /// called with parentheses.
        /// </summary>
        [DispId(1610811188)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int FrameLeft();
        
        /// <summary>
        /// Parameterless int method.
        /// </summary>
        [DispId(1610811189)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int FrameTop();
        
        /// <summary>
        /// Parameterless int method.
        /// </summary>
        [DispId(1610811190)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int FrameWidth();
        
        /// <summary>
        /// Parameterless int method.
        /// </summary>
        [DispId(1610811191)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int FrameHeight();
        
        /// <summary>
        /// Takes an int by reference and returns a BSTR.
        /// </summary>
        [DispId(1610811192)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string RomanNumber([In, Out] ref int Number);
        
        /// <summary>
        /// Read-write property typed as ePreviewExport, the same enum used by EmailFileType and
        /// OutputFileType.
        /// </summary>
        [DispId(1745028743)]
        ePreviewExport ShowExportList
        {
            [DispId(1745028743)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028743)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Dt is a managed System.Array passed by reference, which the runtime marshals as a
        /// SAFEARRAY; etsStep defaults to prASLine.
        /// </summary>
        [DispId(1610811193)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ArrayReport([In, Out] ref System.Array Dt, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// frm is passed as IDispatch and X and Y are required ints. Width and Height default to
        /// -1f, so DrawForm(form, 0, 0) sends -1 for both.
        /// </summary>
        [DispId(1610811194)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DrawForm(
                    [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object frm, 
                    [In, Out] ref int X, 
                    [In, Out] ref int Y, 
                    [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, 
                    [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);
        
        /// <summary>
        /// Takes a by-reference BSTR file name.
        /// </summary>
        [DispId(1610811195)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadTextFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028742)]
        bool ShowPrintOrientationAsPreview
        {
            [DispId(1745028742)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028742)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// String property whose setter marshals its value In only as a BSTR, like Caption.
        /// </summary>
        [DispId(1745028741)]
        string EmailListofRecipients
        {
            [DispId(1745028741)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028741)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// String property declared like EmailListofRecipients.
        /// </summary>
        [DispId(1745028740)]
        string EmailSubject
        {
            [DispId(1745028740)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028740)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// String property declared like EmailListofRecipients.
        /// </summary>
        [DispId(1745028739)]
        string EmailBody
        {
            [DispId(1745028739)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028739)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// String property declared like EmailListofRecipients.
        /// </summary>
        [DispId(1745028738)]
        string EmailFilename
        {
            [DispId(1745028738)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028738)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// Read-write ePreviewExport property.
        /// </summary>
        [DispId(1745028737)]
        ePreviewExport EmailFileType
        {
            [DispId(1745028737)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028737)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028736)]
        bool EmailAutomaticSend
        {
            [DispId(1745028736)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028736)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Read-only int property.
        /// </summary>
        [DispId(1745028735)]
        int MarginHeight
        {
            [DispId(1745028735)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only int property.
        /// </summary>
        [DispId(1745028734)]
        int MarginWidth
        {
            [DispId(1745028734)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only int property.
        /// </summary>
        [DispId(1745028733)]
        int PrintWidth
        {
            [DispId(1745028733)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-only int property.
        /// </summary>
        [DispId(1745028732)]
        int PrintHeight
        {
            [DispId(1745028732)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Takes a by-reference BSTR file name.
        /// </summary>
        [DispId(1610811196)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ShowRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string RTFFile);
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028731)]
        bool ShowEmailAutomaticUI
        {
            [DispId(1745028731)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028731)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Centre and radius are required VARIANTs, while the start, end and aspect values are
        /// by-reference floats, so strongly typed floats must be supplied for those three.
        /// </summary>
        [DispId(1610811203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string DrawArc(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, 
                    [In, Out] ref float dStart, 
                    [In, Out] ref float dEnd, 
                    [In, Out] ref float dAspect);
        
        /// <summary>
        /// Read-write bool property.
        /// </summary>
        [DispId(1745028933)]
        bool ShowInTaskBar
        {
            [DispId(1745028933)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028933)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Typed as int rather than bool, so values other than 0 and 1 pass through unchanged.
        /// </summary>
        [DispId(1745028935)]
        int Collate
        {
            [DispId(1745028935)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028935)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// Getter for the ePreviewExport output file type.
        /// </summary>
        [DispId(1745028938)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        ePreviewExport get_OutputFileType();
        
        /// <summary>
        /// By-reference ePreviewExport setter.
        /// </summary>
        [DispId(1745028938)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_OutputFileType([In, Out] ref ePreviewExport p0);
        
        /// <summary>
        /// Despite the Set prefix, this is a getter under the SetPrintToFile DispId and returns a
        /// bool.
        /// </summary>
        [DispId(1745028937)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool get_SetPrintToFile();
        
        /// <summary>
        /// By-reference bool setter for SetPrintToFile.
        /// </summary>
        [DispId(1745028937)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_SetPrintToFile([In, Out] ref bool p0);
        
        /// <summary>
        /// Read-only int property.
        /// </summary>
        [DispId(1745028940)]
        int MaxUserText
        {
            [DispId(1745028940)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Read-write int property; this declaration sets no range.
        /// </summary>
        [DispId(1745028941)]
        int PDFCompression
        {
            [DispId(1745028941)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get ;
            [DispId(1745028941)]
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In]
            set ;
        }
        
        /// <summary>
        /// A method taking a by-reference BSTR file name; it is the last slot of the interface, so
        /// new members must not be inserted above it without matching the COM object's layout.
        /// </summary>
        [DispId(1610811216)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IconFilename([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
    }
}
