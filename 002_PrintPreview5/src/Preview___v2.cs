/*
 * Declares a dispatchable COM interface so managed code can drive a print-preview server through a
 * runtime-callable wrapper: each call leaves the managed side and runs in the COM object, and this
 * interface keeps no state of its own. The marshaler converts arguments at the boundary. Strings
 * go as BSTR, `object` parameters as VARIANT, and pictures, recordsets, XML documents, collections
 * and grids as interface pointers. Most members are property accessor pairs that share one
 * dispatch id, followed by methods that add pages, text, drawings, reports and exports, many of
 * which return a string.
 */
namespace PrintPreview5 {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using ADODB;
    using MSXML2;
    using stdole;
    using VBA;
    using VBRUN;
    
    
    /// <summary>
    /// ComImport plus this Guid makes the runtime treat the interface as an existing COM interface,
    /// so casting a COM object to it queries the object for this IID and throws
    /// InvalidCastException if the object lacks it. No InterfaceType attribute is given, so the
    /// interface is treated as dual and calls are bound through the vtable in declaration order.
    /// Inserting, removing or reordering any member or accessor below shifts every later slot, and
    /// calls then reach the wrong server entry.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("9E64723E-C4D6-4F58-981B-1DAF46AD60A2")]
    [ComImport()]
    public interface Preview___v2 {

        /// <summary>
        /// Both strings are declared by reference. Because this is a ComImport interface, C# lets
        /// callers omit ref and pass plain values, in which case the compiler passes temporaries
        /// and anything written back is dropped. The bool result is marshaled from a VARIANT_BOOL.
        /// </summary>
        [DispId(1610811106)]
        bool Authorize(ref string Name, ref string LicenseKey);

        /// <summary>
        /// The setter comes before the getter here, while many later pairs list the getter first.
        /// Slot order follows declaration order, so keep each pair exactly as declared. The setter
        /// takes its value by ref, which a C# property setter can't do, so callers use these two
        /// methods instead of a property.
        /// </summary>
        [DispId(1745028833)]
        void set_RightToLeft(ref bool value);

        [DispId(1745028833)]
        bool get_RightToLeft();

        /// <summary>
        /// The same set-then-get order as RightToLeft applies, and it must stay. The position is an
        /// int passed by ref, so set_TopPositionPreviewWindow(100) compiles through the COM
        /// omit-ref rule with a temporary.
        /// </summary>
        [DispId(1745028832)]
        void set_TopPositionPreviewWindow(ref int value);

        [DispId(1745028832)]
        int get_TopPositionPreviewWindow();

        [DispId(1745028831)]
        void set_LeftPositionPreviewWindow(ref int value);

        [DispId(1745028831)]
        int get_LeftPositionPreviewWindow();

        /// <summary>
        /// Another set-first pair. The value crosses as VARIANT_BOOL, so true and false map to the
        /// COM boolean convention rather than to 1 and 0.
        /// </summary>
        [DispId(1745028830)]
        void set_QuitAfterPrint(ref bool value);

        [DispId(1745028830)]
        bool get_QuitAfterPrint();

        /// <summary>
        /// Unlike the set_ methods, this is a real C# property with a by-value setter, so callers
        /// can write ShowTrayIcon = true. The get accessor is declared first and so takes the
        /// earlier slot.
        /// </summary>
        [DispId(1745028829)]
        bool ShowTrayIcon {
            // InternalCall marks the accessor as having no managed body, and the runtime routes it
            // to the COM object. The same pairing of InternalCall with the shared dispatch id
            // repeats on every property accessor below.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028829)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028829)]
            set;
        }

        /// <summary>
        /// A plain string return with no MarshalAs still marshals as BSTR by default on a COM
        /// interface, matching the explicit BStr used on Caption and Version.
        /// </summary>
        [DispId(1745028828)]
        string get_OutputFile();

        [DispId(1745028828)]
        void set_OutputFile(ref string value);

        /// <summary>
        /// The output mode shares its dispatch id with set_Output. EndDocument below also takes an
        /// OutputType, so the same enum values serve both.
        /// </summary>
        [DispId(1745028827)]
        OutputType get_Output();

        [DispId(1745028827)]
        void set_Output(ref OutputType value);

        /// <summary>
        /// Both arguments are optional and by ref. Calling EndDocument() sends prOTDefault and
        /// prBNDefault. EndDocument(optPaperBin: bin) keeps the default output type and changes
        /// only the bin.
        /// </summary>
        [DispId(1610811107)]
        void EndDocument([Optional, DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [Optional, DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);

        [DispId(1745028826)]
        WindowStateType get_WindowState();

        [DispId(1745028826)]
        void set_WindowState(ref WindowStateType value);

        [DispId(1610811108)]
        void SetLanguage(ref LanguageType Language);

        [DispId(1610811109)]
        void SetPrinter(ref string PrinterName);

        [DispId(1745028825)]
        string get_PrinterName();

        [DispId(1745028825)]
        void set_PrinterName(ref string value);

        /// <summary>
        /// The page name is an optional VARIANT. When it is omitted, C# supplies Type.Missing,
        /// which the marshaler sends as a VARIANT flagged as a missing argument rather than as an
        /// empty string or null.
        /// </summary>
        [DispId(1745028824)]
        ePaperBin get_PaperBin([Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);

        /// <summary>
        /// The page name comes before the value. To set a bin without naming a page, use a named
        /// argument such as set_PaperBin(value: bin). An omitted value has no declared default, so
        /// it arrives as default(ePaperBin), the enum's zero value.
        /// </summary>
        [DispId(1745028824)]
        void set_PaperBin([Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [Optional] ref ePaperBin value);

        [DispId(1745028823)]
        ePaperSize get_PaperSize([Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);

        /// <summary>
        /// Same shape as set_PaperBin. Omitting both arguments sends a missing page name and the
        /// zero value of ePaperSize.
        /// </summary>
        [DispId(1745028823)]
        void set_PaperSize([Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [Optional] ref ePaperSize value);

        [DispId(1745028822)]
        void set_PagesOpt(ref ePagesOpt value);

        [DispId(1745028822)]
        ePagesOpt get_PagesOpt();

        [DispId(1745028821)]
        void set_OddEven(ref eOddEven value);

        [DispId(1745028821)]
        eOddEven get_OddEven();

        [DispId(1745028820)]
        void set_OrientOpt(ref eOrientOpt value);

        [DispId(1745028820)]
        eOrientOpt get_OrientOpt();

        /// <summary>
        /// The page range is carried as a single string, and this interface puts no format
        /// constraint on it. Any parsing happens in the server.
        /// </summary>
        [DispId(1745028819)]
        void set_PageRange(ref string value);

        [DispId(1745028819)]
        string get_PageRange();

        /// <summary>
        /// Read-only: there is no set accessor, so assigning TwipsPerPixelX fails to compile.
        /// TwipsPerPixelY below works the same way.
        /// </summary>
        [DispId(1745028818)]
        float TwipsPerPixelX {
            [DispId(1745028818)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1745028817)]
        float TwipsPerPixelY {
            [DispId(1745028817)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The measured size comes back as an int. Text is passed by ref but can be a literal under
        /// the COM omit-ref rule. TextWidth below has the identical signature.
        /// </summary>
        [DispId(1610811110)]
        int TextHeight(ref string Text);

        [DispId(1610811111)]
        int TextWidth(ref string Text);

        /// <summary>
        /// Each Show...Button property from here down is a by-value bool property whose get and set
        /// share one dispatch id. All of them marshal as VARIANT_BOOL.
        /// </summary>
        [DispId(1745028816)]
        bool ShowPrintButton {
            [DispId(1745028816)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028816)]
            set;
        }

        [DispId(1745028815)]
        bool ShowPrintDirectButton {
            [DispId(1745028815)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028815)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028814)]
        bool ShowFindButton {
            [DispId(1745028814)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028814)]
            set;
        }

        [DispId(1745028813)]
        bool ShowMailButton {
            [DispId(1745028813)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028813)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028812)]
        bool ShowZoomButton {
            [DispId(1745028812)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028812)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028811)]
        bool ShowToolbar {
            [DispId(1745028811)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028811)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028810)]
        bool ShowStatusBar {
            [DispId(1745028810)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028810)]
            set;
        }

        /// <summary>
        /// Version has only a getter, and its result is explicitly a BSTR.
        /// </summary>
        [DispId(1745028809)]
        string Version {
            [DispId(1745028809)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Zoom is typed as the ZoomType enum, so only values of that enum can be assigned from C#,
        /// although the cast (ZoomType)n still compiles for any int n.
        /// </summary>
        [DispId(1745028808)]
        ZoomType Zoom {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028808)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028808)]
            set;
        }

        [DispId(1745028807)]
        bool ShowPrintToFile {
            [DispId(1745028807)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028807)]
            set;
        }

        [DispId(1745028806)]
        bool ShowPrintOrientation {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028806)]
            get;
            [DispId(1745028806)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028805)]
        bool ShowPaperSizeSelection {
            [DispId(1745028805)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028805)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028804)]
        bool ShowPrinterSetup {
            [DispId(1745028804)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028804)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Caption is one of the few string properties with a setter. The param BStr attribute
        /// makes the assigned string marshal as BSTR just as the getter's result does.
        /// </summary>
        [DispId(1745028803)]
        string Caption {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028803)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028803)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The id is an int passed by ref. GetInterfaceText and SetInterfaceText pair on the same
        /// id, so text stored with one id is read back with that id.
        /// </summary>
        [DispId(1610811112)]
        string GetInterfaceText(ref int Id);

        [DispId(1610811113)]
        void SetInterfaceText(ref int Id, ref string Text);

        /// <summary>
        /// Copies is a by-value int property, so Copies = 2 assigns directly without the ref
        /// workaround the set_ methods need.
        /// </summary>
        [DispId(1745028802)]
        int Copies {
            [DispId(1745028802)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028802)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Charset takes the CharsetType enum, which is exchanged as its underlying integer.
        /// </summary>
        [DispId(1745028801)]
        CharsetType Charset {
            [DispId(1745028801)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028801)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028800)]
        bool Modal {
            [DispId(1745028800)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028800)]
            set;
        }

        [DispId(1745028799)]
        bool ShowStatusBarIcon {
            [DispId(1745028799)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028799)]
            set;
        }

        [DispId(1745028798)]
        bool AllowMouseToZoom {
            [DispId(1745028798)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028798)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028797)]
        bool MouseWheel {
            [DispId(1745028797)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028797)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028796)]
        bool ToolbarIE4 {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028796)]
            get;
            [DispId(1745028796)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028795)]
        PrintQualityType PrintQuality {
            [DispId(1745028795)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028795)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// ColorMode and PrintQuality above are enum properties with get and set, in that slot
        /// order.
        /// </summary>
        [DispId(1745028794)]
        ColorModeType ColorMode
        {
            [DispId(1745028794)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028794)]
            set;
        }

        /// <summary>
        /// DeviceName, DriverName and Port are read-only BSTR properties, and none has a setter
        /// here.
        /// </summary>
        [DispId(1745028793)]
        string DeviceName {
            [DispId(1745028793)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        [DispId(1745028792)]
        string DriverName {
            [DispId(1745028792)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        [DispId(1745028791)]
        string Port {
            [DispId(1745028791)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// This is a by-value bool property like the Show... flags. DirectPrinting below has the
        /// same form.
        /// </summary>
        [DispId(1745028790)]
        bool AllowPrinterDialog {
            [DispId(1745028790)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028790)]
            set;
        }

        [DispId(1745028789)]
        bool DirectPrinting {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028789)]
            get;
            [DispId(1745028789)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028788)]
        bool ShowCopyClipboardButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028788)]
            get;
            [DispId(1745028788)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028787)]
        bool ShowCustomButton {
            [DispId(1745028787)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028787)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// GenerateCustomButton, GenerateEndPrint and GeneratePrintCancel take no arguments and
        /// return nothing, so any effect is visible only through the COM object's own behaviour.
        /// </summary>
        [DispId(1610811115)]
        void GenerateCustomButton();

        [DispId(1610811116)]
        void GenerateEndPrint();

        [DispId(1610811117)]
        void GeneratePrintCancel();

        /// <summary>
        /// The picture is passed as an interface pointer to a StdPicture. A null picture is sent as
        /// a null interface pointer, and how the server treats that isn't expressed here.
        /// </summary>
        [DispId(1610811118)]
        void SetStatusBarIcon([MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);

        [DispId(1610811119)]
        void SetEMailFormPicture([MarshalAs(UnmanagedType.Interface)] ref StdPicture bmp);

        /// <summary>
        /// Icon is a method, not a property, despite its name. It takes the picture by ref and
        /// returns nothing, so it can only be called, never read.
        /// </summary>
        [DispId(1610811120)]
        void Icon([MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);

        [DispId(1745028786)]
        bool ShowArrows {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028786)]
            get;
            [DispId(1745028786)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Unlike most members, both arguments are by value, so no ref handling applies and nothing
        /// is written back. ConvertFromTwip below has the same signature and does the conversion in
        /// the other direction by name.
        /// </summary>
        [DispId(1610811125)]
        float ConvertToTwip(PrinterScaleType prScale, float Value);

        [DispId(1610811126)]
        float ConvertFromTwip(PrinterScaleType prScale, float Value);

        /// <summary>
        /// Params is a VBA Collection, which is an automation object rather than a .NET collection,
        /// so callers must build it through the VBA library and not pass a List or Dictionary.
        /// </summary>
        [DispId(1610811127)]
        string Substitution(ref string InputStr, [MarshalAs(UnmanagedType.Interface)] ref Collection Params);

        /// <summary>
        /// PageWidth and PageHeight are by-value int properties with both accessors.
        /// </summary>
        [DispId(1745028785)]
        int PageWidth {
            [DispId(1745028785)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028785)]
            set;
        }

        [DispId(1745028784)]
        int PageHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028784)]
            get;
            [DispId(1745028784)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// This pair lists the getter first, as do the other pairs from here to the end except
        /// PageHeaderSize and PageFooterSize.
        /// </summary>
        [DispId(1745028783)]
        eOrientation get_Orientation();

        [DispId(1745028783)]
        void set_Orientation(ref eOrientation value);

        [DispId(1745028782)]
        bool get_ShowPrintable();

        [DispId(1745028782)]
        void set_ShowPrintable(ref bool value);

        /// <summary>
        /// The color is declared as a signed int without the OLE_COLOR alias used on BorderColor
        /// and the other color accessors, so callers pass an int here and a uint there.
        /// </summary>
        [DispId(1745028781)]
        int get_ShowPrintableColor();

        [DispId(1745028781)]
        void set_ShowPrintableColor(ref int value);

        /// <summary>
        /// Every argument is optional. The six margin and header/footer values are VARIANTs that
        /// arrive as missing when omitted. The page size has no declared default, so it arrives as
        /// the zero value of ePaperSize. The server returns a string.
        /// </summary>
        [DispId(1610811128)]
        string AddPage([Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [Optional] ref ePaperSize vPageSize);

        /// <summary>
        /// This has the same six optional VARIANTs as AddPage but no page-size argument. It is a
        /// separate slot and not an overload.
        /// </summary>
        [DispId(1610811129)]
        string NewPage([Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);

        [DispId(1745028780)]
        bool get_ShowBorder();

        [DispId(1745028780)]
        void set_ShowBorder(ref bool value);

        /// <summary>
        /// AddTextAt("Total") sends Text as a VARIANT string "Total", both positions as missing
        /// VARIANTs, Align prALLeft and etsStep prASLine. If Text is omitted, it becomes the empty
        /// string, not a missing VARIANT.
        /// </summary>
        [DispId(1610811130)]
        string AddTextAt([Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, [Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        /// <summary>
        /// CurrentFrame and CurrentPage are strings, while CurrentX and CurrentY below are ints.
        /// All four are set through ref methods.
        /// </summary>
        [DispId(1745028779)]
        string get_CurrentFrame();

        [DispId(1745028779)]
        void set_CurrentFrame(ref string value);

        [DispId(1745028778)]
        string get_CurrentPage();

        [DispId(1745028778)]
        void set_CurrentPage(ref string value);

        [DispId(1745028777)]
        int get_CurrentX();

        [DispId(1745028777)]
        void set_CurrentX(ref int value);

        [DispId(1745028776)]
        int get_CurrentY();

        [DispId(1745028776)]
        void set_CurrentY(ref int value);

        /// <summary>
        /// The file name is a string by ref, and the server returns a string.
        /// </summary>
        [DispId(1610811131)]
        string RtfImport(ref string Filename);

        /// <summary>
        /// Only sData is required. Position and size are optional VARIANTs, so ParaText(text)
        /// leaves all four missing.
        /// </summary>
        [DispId(1610811132)]
        string ParaText(ref string sData, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        [DispId(1745028775)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginLeft();

        [DispId(1745028775)]
        void set_PageMarginLeft([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028774)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginRight();

        [DispId(1745028774)]
        void set_PageMarginRight([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028773)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginTop();

        [DispId(1745028773)]
        void set_PageMarginTop([MarshalAs(UnmanagedType.Struct)] ref object value);

        /// <summary>
        /// PageInsideWidth and the other PageInside values are read-only VARIANTs. They share the
        /// boxing rule described for the margin getters.
        /// </summary>
        [DispId(1745028772)]
        object PageInsideWidth {
            [DispId(1745028772)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1745028771)]
        object PageInsideHeight {
            [DispId(1745028771)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        [DispId(1745028770)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginBottom();

        [DispId(1745028770)]
        void set_PageMarginBottom([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028769)]
        object PageInsideLeft {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028769)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        [DispId(1745028768)]
        object PageInsideTop {
            [DispId(1745028768)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1745028767)]
        object PageInsideRight {
            [DispId(1745028767)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        [DispId(1745028766)]
        object PageInsideBottom {
            [DispId(1745028766)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        /// <summary>
        /// PageHeaderSize and PageFooterSize list the setter first, and that order must stay. Both
        /// values are VARIANTs in either direction.
        /// </summary>
        [DispId(1745028765)]
        void set_PageHeaderSize([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028765)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageHeaderSize();

        [DispId(1745028764)]
        void set_PageFooterSize([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028764)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageFooterSize();

        /// <summary>
        /// OLE_COLOR travels as a 32-bit unsigned value. ComAliasName only records the alias in
        /// metadata and does not change how the uint is marshaled.
        /// </summary>
        [DispId(1745028763)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_BorderColor();

        [DispId(1745028763)]
        void set_BorderColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        [DispId(1745028762)]
        ePageNoType get_PageNumberType();

        [DispId(1745028762)]
        void set_PageNumberType(ref ePageNoType value);

        /// <summary>
        /// This returns nothing, unlike AddTextAt. sText is required. Omitting the rest sends
        /// missing positions, MaxPages false and Align prALLeft.
        /// </summary>
        [DispId(1610811133)]
        void AddPageNumberAt(ref string sText, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [Optional, DefaultParameterValue(false)] ref bool MaxPages, [Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);

        /// <summary>
        /// The flag defaults to false, so Page() and Page(false) send the same argument. PageNumber
        /// below follows the same rule.
        /// </summary>
        [DispId(1610811134)]
        string Page([Optional, DefaultParameterValue(false)] ref bool bMaxpages);

        [DispId(1610811135)]
        string PageNumber([Optional, DefaultParameterValue(false)] ref bool bMaxpages);

        /// <summary>
        /// FontSize is a VARIANT, while FontBold, FontItalic, FontStrikethru and FontUnderline
        /// below are plain bools and FontName is a string.
        /// </summary>
        [DispId(1745028761)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_FontSize();

        [DispId(1745028761)]
        void set_FontSize([MarshalAs(UnmanagedType.Struct)] ref object value);

        [DispId(1745028760)]
        bool get_FontBold();

        [DispId(1745028760)]
        void set_FontBold(ref bool value);

        [DispId(1745028759)]
        bool get_FontItalic();

        [DispId(1745028759)]
        void set_FontItalic(ref bool value);

        [DispId(1745028758)]
        bool get_FontStrikethru();

        [DispId(1745028758)]
        void set_FontStrikethru(ref bool value);

        [DispId(1745028757)]
        bool get_FontUnderline();

        [DispId(1745028757)]
        void set_FontUnderline(ref bool value);

        [DispId(1745028756)]
        string get_FontName();

        [DispId(1745028756)]
        void set_FontName(ref string value);

        /// <summary>
        /// The line width is a VARIANT in both directions, so read it back with Convert rather than
        /// a direct cast.
        /// </summary>
        [DispId(1745028755)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_DrawWidth();

        [DispId(1745028755)]
        void set_DrawWidth([MarshalAs(UnmanagedType.Struct)] ref object value);

        /// <summary>
        /// The four coordinates are required VARIANTs. Only the line/box choice is optional and
        /// defaults to prLBLine, so DrawLine(x1, y1, x2, y2) draws with that default.
        /// </summary>
        [DispId(1610811136)]
        string DrawLine([MarshalAs(UnmanagedType.Struct)] ref object x1, [MarshalAs(UnmanagedType.Struct)] ref object y1, [MarshalAs(UnmanagedType.Struct)] ref object x2, [MarshalAs(UnmanagedType.Struct)] ref object y2, [Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);

        /// <summary>
        /// These coordinates have no MarshalAs, but object parameters on a COM interface marshal as
        /// VARIANT by default, so they behave like the Struct-marked ones on DrawLine. DrawEllipse
        /// and DrawRoundRect below follow the same rule.
        /// </summary>
        [DispId(1610811137)]
        string DrawCircle(ref object xPos, ref object yPos, ref object Radius);

        [DispId(1610811138)]
        string DrawEllipse(ref object xPos, ref object yPos, ref object xRad, ref object yRad);

        [DispId(1610811139)]
        string DrawPolygon([MarshalAs(UnmanagedType.Struct)] ref object ply);

        [DispId(1610811140)]
        string DrawRoundRect(ref object x1, ref object y1, ref object x2, ref object y2, ref object Radius);

        /// <summary>
        /// The picture source is a string combined with an eStoreType. Position is required, while
        /// width and height are optional VARIANTs that arrive as missing when omitted.
        /// </summary>
        [DispId(1610811141)]
        string DrawPicture(ref string pix, ref eStoreType StoreType, ref object xPos, ref object yPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        /// <summary>
        /// Like DrawPicture, but the image is passed as a StdPicture interface pointer instead of a
        /// string.
        /// </summary>
        [DispId(1610811142)]
        string DrawPictureMemory([MarshalAs(UnmanagedType.Interface)] ref StdPicture pix, ref object xPos, ref object yPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        [DispId(1610811143)]
        string DrawSymbol(ref string SetName, ref string SymbolId, ref object vParam, [Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);

        /// <summary>
        /// All eight arguments are required. An arrow type and size go with each end, then the
        /// line's two points, so the start/end pairs must line up with x1/y1 and x2/y2.
        /// </summary>
        [DispId(1610811144)]
        string DrawArrow(ref eArrowType atStart, ref object sizeStart, ref eArrowType atEnd, ref object sizeEnd, ref object x1, ref object y1, ref object x2, ref object y2);

        [DispId(1610811145)]
        string DrawPSet([MarshalAs(UnmanagedType.Struct)] ref object xPos, [MarshalAs(UnmanagedType.Struct)] ref object yPos);

        /// <summary>
        /// OldPage defaults to the empty string rather than a missing VARIANT, because it is a BSTR
        /// parameter.
        /// </summary>
        [DispId(1610811146)]
        string AddPageTemplate([Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);

        [DispId(1610811147)]
        string GetAllStyles();

        [DispId(1610811148)]
        void ApplyStyle(ref string Name);

        /// <summary>
        /// Only Name is required. Each of the seven style attributes is an optional VARIANT, so
        /// named arguments can set just some of them, for example only Bold, and the rest arrive as
        /// missing.
        /// </summary>
        [DispId(1610811149)]
        string AddStyle(ref string Name, [Optional, MarshalAs(UnmanagedType.Struct)] ref object FontName, [Optional, MarshalAs(UnmanagedType.Struct)] ref object FontSize, [Optional, MarshalAs(UnmanagedType.Struct)] ref object Bold, [Optional, MarshalAs(UnmanagedType.Struct)] ref object Underline, [Optional, MarshalAs(UnmanagedType.Struct)] ref object Italic, [Optional, MarshalAs(UnmanagedType.Struct)] ref object ForeColor, [Optional, MarshalAs(UnmanagedType.Struct)] ref object BackColor);

        /// <summary>
        /// Style and property are both named by string, and the new value is an untyped VARIANT, so
        /// the compiler checks neither the property name nor the value's type.
        /// </summary>
        [DispId(1610811150)]
        void ModifyStyle(ref string Style, ref string Prop, ref object NewValue);

        [DispId(1610811151)]
        string FileToString(ref string Filename);

        [DispId(1745028754)]
        int get_TextRotation();

        [DispId(1745028754)]
        void set_TextRotation(ref int value);

        [DispId(1745028753)]
        eLeadingType get_LeadingType();

        [DispId(1745028753)]
        void set_LeadingType(ref eLeadingType value);

        /// <summary>
        /// LeadingVal is a double, while LeadingType above is an enum. They are separate properties
        /// set independently.
        /// </summary>
        [DispId(1745028752)]
        double get_LeadingVal();

        [DispId(1745028752)]
        void set_LeadingVal(ref double value);

        /// <summary>
        /// The XML document and ADODB Recordset cross as interface pointers, so both must be live
        /// COM objects created through those libraries.
        /// </summary>
        [DispId(1610811152)]
        void FormADO(ref IXMLDOMDocument2 xml, [MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);

        /// <summary>
        /// The return type is the IXMLDOMDocument2 that FormADO, FormDisplay and LoadXML accept, so
        /// a document read here can be passed straight to them.
        /// </summary>
        [DispId(1610811153)]
        IXMLDOMDocument2 ReadForm(ref string Filename);

        /// <summary>
        /// All four arguments are required. Unlike ParaText, the start position has no optional
        /// form here.
        /// </summary>
        [DispId(1610811154)]
        void FormDisplay(ref IXMLDOMDocument2 xml, ref Collection colParam, ref object xStart, ref object yStart);

        /// <summary>
        /// DocInfoSet and DocInfoGet address values by the same Item string key.
        /// </summary>
        [DispId(1610811155)]
        void DocInfoSet(ref string Item, ref string Value);

        [DispId(1610811156)]
        string DocInfoGet(ref string Item);

        /// <summary>
        /// All three strings are required and by ref, and the server returns a string.
        /// </summary>
        [DispId(1610811157)]
        string AddReference(ref string Page, ref string Frame, ref string Element);

        /// <summary>
        /// ExportBMP and the other Export methods each take only a destination string and return
        /// nothing. Any failure surfaces as a COMException raised from the server's HRESULT.
        /// </summary>
        [DispId(1610811158)]
        void ExportBMP(ref string OutputLocation);

        [DispId(1610811159)]
        void ExportJPG(ref string OutputLocation);

        [DispId(1610811160)]
        void ExportHTML(ref string OutputLocation);

        [DispId(1610811161)]
        void ExportPDF(ref string OutputLocation);

        [DispId(1610811162)]
        void ExportRTF(ref string OutputLocation);

        [DispId(1610811163)]
        void ExportText(ref string OutputLocation);

        /// <summary>
        /// Position and size are optional VARIANTs. bAddCheckDigit is optional with no declared
        /// default, so it arrives as false when omitted.
        /// </summary>
        [DispId(1610811164)]
        string AddBarCode(ref string Text, ref BarCodeType bct, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, [Optional] ref bool bAddCheckDigit);

        /// <summary>
        /// BackColor, ForeColor, FillColor and LineColor below all use the same uint OLE_COLOR
        /// form, with separate get and set methods.
        /// </summary>
        [DispId(1745028751)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_BackColor();

        [DispId(1745028751)]
        void set_BackColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        [DispId(1745028750)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_ForeColor();

        [DispId(1745028750)]
        void set_ForeColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        [DispId(1745028749)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_FillColor();

        [DispId(1745028749)]
        void set_FillColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        [DispId(1745028748)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_FillStyle();

        [DispId(1745028748)]
        void set_FillStyle([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        [DispId(1745028747)]
        [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint get_LineColor();

        [DispId(1745028747)]
        void set_LineColor([System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint value);

        /// <summary>
        /// LineType uses VBRUN's DrawStyleConstants rather than an enum from this library.
        /// </summary>
        [DispId(1745028746)]
        DrawStyleConstants get_LineType();

        [DispId(1745028746)]
        void set_LineType(ref DrawStyleConstants value);

        [DispId(1610811165)]
        void ClearFrame();

        /// <summary>
        /// LoadXML takes an in-memory document, while LoadXMLFromFile and SaveXML below work with
        /// file names.
        /// </summary>
        [DispId(1610811166)]
        void LoadXML(ref IXMLDOMDocument2 xml);

        [DispId(1610811167)]
        void LoadXMLFromFile(ref string Filename);

        [DispId(1610811168)]
        void SaveXML(ref string Filename);

        [DispId(1610811169)]
        void NewReport();

        /// <summary>
        /// Both collections are required VBA Collections. The cursor position is optional and
        /// arrives as missing, and the step defaults to prASLine. The result is a bool.
        /// </summary>
        [DispId(1610811170)]
        bool Tabulate([MarshalAs(UnmanagedType.Interface)] ref Collection colFieldValues, [MarshalAs(UnmanagedType.Interface)] ref Collection colFieldDefs, [Optional, MarshalAs(UnmanagedType.Struct)] ref object CX, [Optional, MarshalAs(UnmanagedType.Struct)] ref object CY, [Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        /// <summary>
        /// Every argument is an optional VARIANT, so ModifyReport(ShowVerticalLines: true) sends
        /// one value and five missing ones.
        /// </summary>
        [DispId(1610811171)]
        void ModifyReport([Optional, MarshalAs(UnmanagedType.Struct)] ref object GroupCol, [Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, [Optional, MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, [Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, [Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, [Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);

        /// <summary>
        /// Headers and bWidths both default to false and the step defaults to prASLine, so
        /// RecordsetReport(rs) sends only the recordset with those defaults.
        /// </summary>
        [DispId(1610811172)]
        void RecordsetReport([MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset, [Optional, DefaultParameterValue(false)] ref bool Headers, [Optional, DefaultParameterValue(false)] ref bool bWidths, [Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        [DispId(1610811173)]
        void ReportHeaders([MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);

        /// <summary>
        /// All ten arguments are required and by ref, including the three enums. Only Fmt is a
        /// VARIANT.
        /// </summary>
        [DispId(1610811174)]
        void NewColumn(ref string Id, ref string Title, ref int ColWidth, ref int ColSpaceLeft, ref int ColSpaceRight, ref int DecSpace, ref eColAlign Align, [MarshalAs(UnmanagedType.Struct)] ref object Fmt, ref eFormatType FormatType, ref eCalcType CalcType);

        /// <summary>
        /// Each omitted numeric or enum argument is sent as -1, with the enums cast from -1, while
        /// omitted Title and Fmt arrive as missing VARIANTs. ModifyColumn("A", ColWidth: 900)
        /// therefore sends 900 for the width and -1 for the other six.
        /// </summary>
        [DispId(1610811175)]
        void ModifyColumn(ref string Id, [Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, [Optional, DefaultParameterValue(-1)] ref int ColWidth, [Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, [Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, [Optional, DefaultParameterValue(-1)] ref int DecSpace, [Optional, DefaultParameterValue((eColAlign)(-1))] ref eColAlign Align, [Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [Optional, DefaultParameterValue((eFormatType)(-1))] ref eFormatType FormatType, [Optional, DefaultParameterValue((eCalcType)(-1))] ref eCalcType CalcType);

        [DispId(1610811176)]
        void About();

        [DispId(1610811177)]
        string GetStyle(ref string Name, [Optional, DefaultParameterValue(false)] ref bool Line);

        /// <summary>
        /// TotalPages takes no arguments and returns the count as an int.
        /// </summary>
        [DispId(1610811178)]
        int TotalPages();

        [DispId(1610811179)]
        void KillDoc();

        /// <summary>
        /// Only start is required. DeletePage(3) sends start 3 and nEnd -1. ClearPage below uses
        /// the same pair and default.
        /// </summary>
        [DispId(1610811180)]
        void DeletePage(ref int start, [Optional, DefaultParameterValue(-1)] ref int nEnd);

        [DispId(1610811181)]
        void ClearPage(ref int start, [Optional, DefaultParameterValue(-1)] ref int nEnd);

        /// <summary>
        /// Text is required. Color is optional with no default, so it arrives as 0 when omitted,
        /// and the font name, bold and italic default to "", false and false.
        /// </summary>
        [DispId(1610811182)]
        void Watermark(ref string Text, [Optional, System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] ref uint Color, [Optional, DefaultParameterValue("")] ref string sFontName, [Optional, DefaultParameterValue(false)] ref bool bBold, [Optional, DefaultParameterValue(false)] ref bool bItalic);

        /// <summary>
        /// Grid is passed as a raw IDispatch pointer, so it must be an object the marshaler can
        /// expose through IDispatch. The step defaults to prASLine.
        /// </summary>
        [DispId(1610811183)]
        void GridReport([MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        /// <summary>
        /// The value is a VARIANT, so any boxed number or string reaches the server unchanged for
        /// it to interpret, and the result is an int.
        /// </summary>
        [DispId(1610811184)]
        int C_Twips([MarshalAs(UnmanagedType.Struct)] ref object Value);

        /// <summary>
        /// PageSize is a plain get/set pair, separate from the page-name form of PaperSize above.
        /// </summary>
        [DispId(1745028745)]
        ePaperSize get_PageSize();

        [DispId(1745028745)]
        void set_PageSize(ref ePaperSize value);

        /// <summary>
        /// The name and all four geometry VARIANTs are required.
        /// </summary>
        [DispId(1610811185)]
        string AddFrame(ref string Name, [MarshalAs(UnmanagedType.Struct)] ref object vxp, [MarshalAs(UnmanagedType.Struct)] ref object vyp, [MarshalAs(UnmanagedType.Struct)] ref object vw, [MarshalAs(UnmanagedType.Struct)] ref object vh);

        /// <summary>
        /// Same shape as AddPage, with six optional VARIANTs and an optional page size that arrives
        /// as zero when omitted, in its own slot.
        /// </summary>
        [DispId(1610811186)]
        string AddFirstPage([Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, [Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, [Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, [Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [Optional] ref ePaperSize vPageSize);

        /// <summary>
        /// ParaNextY and the four Frame methods below take no arguments and each return an int.
        /// </summary>
        [DispId(1610811187)]
        int ParaNextY();

        [DispId(1610811188)]
        int FrameLeft();

        [DispId(1610811189)]
        int FrameTop();

        [DispId(1610811190)]
        int FrameWidth();

        [DispId(1610811191)]
        int FrameHeight();

        /// <summary>
        /// The number is an int by ref, and the result is a string.
        /// </summary>
        [DispId(1610811192)]
        string RomanNumber(ref int Number);

        [DispId(1745028743)]
        ePreviewExport ShowExportList
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028743)]
            get;
            [DispId(1745028743)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// The data goes as a System.Array by ref, and the step defaults to prASLine.
        /// </summary>
        [DispId(1610811193)]
        void ArrayReport(ref System.Array Dt, [Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        /// <summary>
        /// frm is an IDispatch pointer and X and Y are required. DrawForm(frm, 0, 0) sends Width -1
        /// and Height -1, because those are the declared defaults.
        /// </summary>
        [DispId(1610811194)]
        void DrawForm([MarshalAs(UnmanagedType.IDispatch)] ref object frm, ref int X, ref int Y, [Optional, DefaultParameterValue(-1f)] ref float Width, [Optional, DefaultParameterValue(-1f)] ref float Height);

        [DispId(1610811195)]
        void LoadTextFile(ref string Filename);

        [DispId(1745028742)]
        bool ShowPrintOrientationAsPreview {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028742)]
            get;
            [DispId(1745028742)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// EmailListofRecipients, EmailSubject, EmailBody and EmailFilename are read/write BSTR
        /// properties assigned directly.
        /// </summary>
        [DispId(1745028741)]
        string EmailListofRecipients {
            [DispId(1745028741)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028741)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1745028740)]
        string EmailSubject {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028740)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028740)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1745028739)]
        string EmailBody {
            [DispId(1745028739)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028739)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1745028738)]
        string EmailFilename {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028738)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1745028738)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// EmailFileType uses the same ePreviewExport enum as ShowExportList and OutputFileType.
        /// </summary>
        [DispId(1745028737)]
        ePreviewExport EmailFileType
        {
            [DispId(1745028737)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028737)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028736)]
        bool EmailAutomaticSend {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028736)]
            get;
            [DispId(1745028736)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// MarginHeight, MarginWidth, PrintWidth and PrintHeight are read-only ints with no
        /// setters.
        /// </summary>
        [DispId(1745028735)]
        int MarginHeight {
            [DispId(1745028735)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1745028734)]
        int MarginWidth {
            [DispId(1745028734)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1745028733)]
        int PrintWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028733)]
            get;
        }

        [DispId(1745028732)]
        int PrintHeight {
            [DispId(1745028732)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610811196)]
        void ShowRTF(ref string RTFFile);

        [DispId(1745028731)]
        bool ShowEmailAutomaticUI {
            [DispId(1745028731)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028731)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Position and radius are VARIANTs, while the start, end and aspect values are floats by
        /// ref. Under the COM omit-ref rule, float literals such as 0f can be passed.
        /// </summary>
        [DispId(1610811203)]
        string DrawArc(ref object xPos, ref object yPos, ref object Radius, ref float dStart, ref float dEnd, ref float dAspect);

        /// <summary>
        /// This and the later members are declared after DrawArc. Because slots follow declaration
        /// order, their position in the list matters, not their dispatch ids.
        /// </summary>
        [DispId(1745028933)]
        bool ShowInTaskBar
        {
            [DispId(1745028933)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028933)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Collate is an int property, not a bool, so any int value is accepted on the managed
        /// side.
        /// </summary>
        [DispId(1745028935)]
        int Collate
        {
            [DispId(1745028935)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028935)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(1745028938)]
        ePreviewExport get_OutputFileType();

        [DispId(1745028938)]
        void set_OutputFileType(ref ePreviewExport value);

        /// <summary>
        /// Another getter-first pair. The value crosses as VARIANT_BOOL by ref.
        /// </summary>
        [DispId(1745028937)]
        bool get_SetPrintToFile();

        [DispId(1745028937)]
        void set_SetPrintToFile(ref bool value);

        [DispId(1745028940)]
        int MaxUserText
        {
            [DispId(1745028940)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The compression level is a by-value int property, and this interface places no range on
        /// it.
        /// </summary>
        [DispId(1745028941)]
        int PDFCompression
        {
            [DispId(1745028941)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(1745028941)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// As the last declared member, IconFilename occupies the final slot. A member added below
        /// it works only if the server's interface has a matching entry at that position.
        /// </summary>
        [DispId(1610811216)]
        void IconFilename(ref string Filename);
    }
}
