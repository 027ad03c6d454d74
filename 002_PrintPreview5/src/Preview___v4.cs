#pragma warning disable CS1591
#pragma warning disable CS0108

namespace PrintPreview5 {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// The Guid is the interface ID the runtime asks the native object for when a COM reference is
    /// cast to this type; if the object doesn't expose it, the cast throws InvalidCastException.
    /// ComImport with no InterfaceType attribute means the default dual layout applies, so calls
    /// bind to vtable slots in declaration order. Reordering, removing or inserting members
    /// therefore shifts every later call onto the wrong native function, even when the DispIds are
    /// left alone. FHidden only hides the interface in type-library browsers.
    /// </summary>
    [Guid("C28AFC35-8498-4FD2-B205-609A0A813800")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public interface Preview___v4 {
        
        /// <summary>
        /// Name and LicenseKey are sent as BSTRs, and because they are ref with In and Out,
        /// whatever the callee leaves in them is copied back into the caller's variables on return.
        /// The bool result is the native retval. A failing HRESULT is not returned to the caller;
        /// the runtime turns it into an exception, which holds for every member of this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811106)]
        bool Authorize([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Name, [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);
        
        /// <summary>
        /// One COM property is exposed here as two plain methods that share DispId 1745028833, so
        /// C# callers write set_RightToLeft(ref v) and get_RightToLeft() rather than property
        /// syntax. The setter is declared before the getter. Because binding is by slot, swapping
        /// the two declarations would send reads to the setter's slot and writes to the getter's
        /// slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028833)]
        void set_RightToLeft([In(), Out()] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028833)]
        bool get_RightToLeft();
        
        /// <summary>
        /// The value crosses as a 32-bit int in both directions. The setter's parameter is ref, so
        /// C# needs either a variable or its COM-only ref omission, which copies a literal such as
        /// 100 into a hidden temporary. Any value the callee writes back into that temporary is
        /// lost.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028832)]
        void set_TopPositionPreviewWindow([In(), Out()] ref int p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028832)]
        int get_TopPositionPreviewWindow();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028831)]
        void set_LeftPositionPreviewWindow([In(), Out()] ref int p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028831)]
        int get_LeftPositionPreviewWindow();
        
        /// <summary>
        /// In COM interfaces a bool defaults to VARIANT_BOOL, so true reaches the callee as -1 and
        /// false as 0. The same holds for every bool argument, return value and property in this
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028830)]
        void set_QuitAfterPrint([In(), Out()] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028830)]
        bool get_QuitAfterPrint();
        
        /// <summary>
        /// Unlike the get_ and set_ pairs above, this property uses C# property syntax. Both
        /// accessors carry the property's DispId and take consecutive slots in getter-then-setter
        /// order. The setter receives its value by value rather than by ref, so a literal can be
        /// assigned directly.
        /// </summary>
        [DispId(1745028829)]
        bool ShowTrayIcon {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028829)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028829)]
            set;
        }
        
        /// <summary>
        /// The marshaler copies the returned BSTR into a new managed string and frees the native
        /// buffer; a null BSTR comes back as null. The getter is declared before its setter here,
        /// the reverse of the RightToLeft pair, and that order has to stay as it is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028828)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_OutputFile();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028828)]
        void set_OutputFile([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// OutputType crosses as its underlying integer. Any integer cast to the enum, whether or
        /// not it names a member, reaches the callee without a managed range check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028827)]
        OutputType get_Output();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028827)]
        void set_Output([In(), Out()] ref OutputType p0);
        
        /// <summary>
        /// Both arguments are optional with declared defaults, so calling EndDocument() from C#
        /// sends prOTDefault and prBNDefault. Because both are ref, the callee may overwrite them;
        /// when the caller omitted them, those writes land in compiler temporaries and are
        /// discarded.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811107)]
        void EndDocument(
                            [In(), Out(), Optional()] 
                            [DefaultParameterValue(OutputType.prOTDefault)] 
                            ref OutputType ThisOutput, 
                            [In(), Out(), Optional()] 
                            [DefaultParameterValue(ePaperBin.prBNDefault)] 
                            ref ePaperBin optPaperBin);
        
        /// <summary>
        /// WindowStateType travels as an integer in both directions. The getter-then-setter order
        /// and the shared DispId follow the same pattern as the other get_/set_ pairs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028826)]
        WindowStateType get_WindowState();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028826)]
        void set_WindowState([In(), Out()] ref WindowStateType p0);
        
        /// <summary>
        /// The Language enum is passed by ref, so after the call the caller's variable holds
        /// whatever value the callee left in it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811108)]
        void SetLanguage([In(), Out()] ref LanguageType Language);
        
        /// <summary>
        /// SetPrinter is a method with its own DispId. It is separate from the PrinterName property
        /// pair that follows, and the signatures alone don't say whether the two act the same way.
        /// Its string argument is a BSTR passed by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811109)]
        void SetPrinter([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string PrinterName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028825)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrinterName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028825)]
        void set_PrinterName([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// This is a parameterized property: the getter takes an optional VARIANT selector before
        /// returning the bin. If pageName is omitted, C# passes Type.Missing, which the marshaler
        /// sends as VT_ERROR with DISP_E_PARAMNOTFOUND, the COM form of an absent optional
        /// argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028824)]
        ePaperBin get_PaperBin([In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// The selector comes first and the new value last, following the COM convention for
        /// parameterized property puts. p1 is an Optional value type with no DefaultParameterValue,
        /// so omitting it sends default(ePaperBin), the enum's zero value, rather than Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028824)]
        void set_PaperBin(
                            [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object pageName, 
                            [In(), Out(), Optional()] ref ePaperBin p1);
        
        /// <summary>
        /// Same selector shape as get_PaperBin. An omitted pageName reaches the callee as a Missing
        /// VARIANT, not as null or an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028823)]
        ePaperSize get_PaperSize([In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// As with set_PaperBin, an omitted p1 sends the zero value of ePaperSize. Passing only
        /// pageName therefore still writes a size.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028823)]
        void set_PaperSize(
                            [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object pageName, 
                            [In(), Out(), Optional()] ref ePaperSize p1);
        
        /// <summary>
        /// This pair keeps the setter-first order, unlike the PageRange pair below. Each enum
        /// crosses as its integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028822)]
        void set_PagesOpt([In(), Out()] ref ePagesOpt p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028822)]
        ePagesOpt get_PagesOpt();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028821)]
        void set_OddEven([In(), Out()] ref eOddEven p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028821)]
        eOddEven get_OddEven();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028820)]
        void set_OrientOpt([In(), Out()] ref eOrientOpt p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028820)]
        eOrientOpt get_OrientOpt();
        
        /// <summary>
        /// The page range is a plain BSTR in both directions, so its format is entirely up to the
        /// callee. Here the setter is declared before the getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028819)]
        void set_PageRange([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028819)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PageRange();
        
        /// <summary>
        /// These are read-only, with one slot each. A twip is 1/1440 inch, so on a display at 96
        /// pixels per inch the ratio would read 15.
        /// </summary>
        [DispId(1745028818)]
        float TwipsPerPixelX {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028818)]
            get;
        }
        
        [DispId(1745028817)]
        float TwipsPerPixelY {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028817)]
            get;
        }
        
        /// <summary>
        /// The string is sent as a BSTR and the measurement comes back as an int. Text is ref, so
        /// any change the callee makes to it shows up in the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811110)]
        int TextHeight([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811111)]
        int TextWidth([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// This run of Show properties each have a getter and a setter on one DispId. Each adds two
        /// vtable slots, and their values cross as VARIANT_BOOL.
        /// </summary>
        [DispId(1745028816)]
        bool ShowPrintButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028816)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028816)]
            set;
        }
        
        [DispId(1745028815)]
        bool ShowPrintDirectButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028815)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028815)]
            set;
        }
        
        [DispId(1745028814)]
        bool ShowFindButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028814)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028814)]
            set;
        }
        
        [DispId(1745028813)]
        bool ShowMailButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028813)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028813)]
            set;
        }
        
        [DispId(1745028812)]
        bool ShowZoomButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028812)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028812)]
            set;
        }
        
        [DispId(1745028811)]
        bool ShowToolbar {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028811)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028811)]
            set;
        }
        
        [DispId(1745028810)]
        bool ShowStatusBar {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028810)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028810)]
            set;
        }
        
        /// <summary>
        /// Version has only a getter. Assigning to it doesn't compile, and it takes a single vtable
        /// slot, so adding a setter here would shift every later slot.
        /// </summary>
        [DispId(1745028809)]
        string Version {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028809)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// ZoomType is read and written through normal property syntax. Its value crosses as the
        /// enum's integer.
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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028807)]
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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028806)]
            set;
        }
        
        [DispId(1745028805)]
        bool ShowPaperSizeSelection {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028805)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028805)]
            set;
        }
        
        [DispId(1745028804)]
        bool ShowPrinterSetup {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028804)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028804)]
            set;
        }
        
        /// <summary>
        /// The setter's value is marked In with BStr marshaling and passed by value, so the string
        /// goes one way only and nothing is copied back. The e-mail string properties further down
        /// follow the same pattern.
        /// </summary>
        [DispId(1745028803)]
        string Caption {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028803)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028803)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The int Id is ref here even though it only selects an entry. A caller passing a variable
        /// should expect that the callee may change it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetInterfaceText([In(), Out()] ref int Id);
        
        /// <summary>
        /// Id and Text are both ref BSTR/int pairs. After the call, either caller variable may hold
        /// a value written by the callee.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811113)]
        void SetInterfaceText(
                                [In(), Out()] ref int Id, 
                                [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Copies is a plain 32-bit int property. No range is enforced on the managed side, so 0 or
        /// negative counts reach the callee as given.
        /// </summary>
        [DispId(1745028802)]
        int Copies {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028802)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028802)]
            set;
        }
        
        /// <summary>
        /// CharsetType is read and written as the enum's integer value.
        /// </summary>
        [DispId(1745028801)]
        CharsetType Charset {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028801)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028801)]
            set;
        }
        
        /// <summary>
        /// Modal, like the other bool properties, is sent as VARIANT_BOOL.
        /// </summary>
        [DispId(1745028800)]
        bool Modal {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028800)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028800)]
            set;
        }
        
        [DispId(1745028799)]
        bool ShowStatusBarIcon {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028799)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028799)]
            set;
        }
        
        [DispId(1745028798)]
        bool AllowMouseToZoom {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028798)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028798)]
            set;
        }
        
        [DispId(1745028797)]
        bool MouseWheel {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028797)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028797)]
            set;
        }
        
        [DispId(1745028796)]
        bool ToolbarIE4 {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028796)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028796)]
            set;
        }
        
        /// <summary>
        /// PrintQualityType and the ColorModeType that follows are enum-typed properties that
        /// travel as integers.
        /// </summary>
        [DispId(1745028795)]
        PrintQualityType PrintQuality {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028795)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028795)]
            set;
        }
        
        [DispId(1745028794)]
        ColorModeType ColorMode {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028794)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028794)]
            set;
        }
        
        /// <summary>
        /// DeviceName, DriverName and Port are read-only BSTR properties. Each returned value is a
        /// fresh managed copy, so changing it has no effect on the component.
        /// </summary>
        [DispId(1745028793)]
        string DeviceName {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028793)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1745028792)]
        string DriverName {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028792)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1745028791)]
        string Port {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028791)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// AllowPrinterDialog and DirectPrinting are independent bool properties. Nothing in these
        /// declarations links their values.
        /// </summary>
        [DispId(1745028790)]
        bool AllowPrinterDialog {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028790)]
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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028789)]
            set;
        }
        
        [DispId(1745028788)]
        bool ShowCopyClipboardButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028788)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028788)]
            set;
        }
        
        [DispId(1745028787)]
        bool ShowCustomButton {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028787)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028787)]
            set;
        }
        
        /// <summary>
        /// These three methods take no arguments and return nothing, so a call succeeds or throws
        /// depending only on the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811115)]
        void GenerateCustomButton();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811116)]
        void GenerateEndPrint();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811117)]
        void GeneratePrintCancel();
        
        /// <summary>
        /// stdole.StdPicture is marshaled as an interface pointer, and a null reference goes as a
        /// null pointer. Because the argument is ref, the callee can replace the object the
        /// caller's variable refers to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811118)]
        void SetStatusBarIcon([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// This has the same picture marshaling as SetStatusBarIcon: an interface pointer passed by
        /// ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811119)]
        void SetEMailFormPicture([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture bmp);
        
        /// <summary>
        /// Icon is a method, not a property, and its parameter has the same name. It is called as
        /// Icon(ref pic) and takes one slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811120)]
        void Icon([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// ShowArrows is a bool property with getter and setter on one DispId.
        /// </summary>
        [DispId(1745028786)]
        bool ShowArrows {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028786)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028786)]
            set;
        }
        
        /// <summary>
        /// ConvertToTwip and ConvertFromTwip are the only methods here whose arguments are In and
        /// passed by value, so literals work with no ref and nothing is copied back. Since a twip
        /// is 1/1440 inch, 1.5 inches corresponds to 2160 twips.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811125)]
        float ConvertToTwip([In()] PrinterScaleType prScale, [In()] float Value);
        
        /// <summary>
        /// This is the reverse of ConvertToTwip, with the same by-value float marshaling in and a
        /// float result out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811126)]
        float ConvertFromTwip([In()] PrinterScaleType prScale, [In()] float Value);
        
        /// <summary>
        /// InputStr goes as a BSTR and Params as a VBA.Collection interface pointer. Callers need a
        /// Collection object from the VBA library; a managed collection does not satisfy this
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811127)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Substitution([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Params);
        
        /// <summary>
        /// PageWidth and PageHeight are writable int properties. The read-only PrintWidth,
        /// PrintHeight, MarginWidth and MarginHeight further down are separate members.
        /// </summary>
        [DispId(1745028785)]
        int PageWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028785)]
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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028784)]
            set;
        }
        
        /// <summary>
        /// eOrientation crosses as its integer, with the getter declared before the setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028783)]
        eOrientation get_Orientation();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028783)]
        void set_Orientation([In(), Out()] ref eOrientation p0);
        
        /// <summary>
        /// This is a bool pair using get_/set_ methods rather than property syntax.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028782)]
        bool get_ShowPrintable();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028782)]
        void set_ShowPrintable([In(), Out()] ref bool p0);
        
        /// <summary>
        /// This color is typed as a plain int and has no OLE_COLOR alias, unlike BorderColor and
        /// the other color members. Callers pass a signed 32-bit value here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028781)]
        int get_ShowPrintableColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028781)]
        void set_ShowPrintableColor([In(), Out()] ref int p0);
        
        /// <summary>
        /// All six VARIANT arguments are optional; each one left out is sent as Missing, so the
        /// callee can tell an omitted margin from an explicit 0. vPageSize has no declared default,
        /// so omitting it sends the zero value of ePaperSize rather than Missing. The result is a
        /// BSTR copied into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811128)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPage(
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                        [In(), Out(), Optional()] ref ePaperSize vPageSize);
        
        /// <summary>
        /// This has the same six optional VARIANTs as AddPage but no page-size argument, so
        /// NewPage() sends six Missing values and nothing else.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811129)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string NewPage(
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPFS);
        
        /// <summary>
        /// ShowBorder is a bool pair of get_/set_ methods on one DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028780)]
        bool get_ShowBorder();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028780)]
        void set_ShowBorder([In(), Out()] ref bool p0);
        
        /// <summary>
        /// Text defaults to an empty string boxed into a VARIANT, so omitting it sends a string
        /// VARIANT rather than Missing, while an omitted vxPos or vyPos does send Missing. Align
        /// defaults to prALLeft and etsStep to prASLine. Because the positions are VARIANTs, an
        /// int, double or string can be passed, and the callee decides how to read each.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811130)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddTextAt(
                            [In(), Out(), Optional(), DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, 
                            [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                            [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                            [In(), Out(), Optional(), DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, 
                            [In(), Out(), Optional(), DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// The current frame is held as a BSTR in both directions. The value a caller sets is
        /// exactly the string sent; there is no managed lookup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028779)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentFrame();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028779)]
        void set_CurrentFrame([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// The current page also crosses as a BSTR, with the getter declared before the setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028778)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentPage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028778)]
        void set_CurrentPage([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// CurrentX and CurrentY are int pairs. Like every ref setter here, the caller's variable
        /// may come back changed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028777)]
        int get_CurrentX();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028777)]
        void set_CurrentX([In(), Out()] ref int p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028776)]
        int get_CurrentY();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028776)]
        void set_CurrentY([In(), Out()] ref int p0);
        
        /// <summary>
        /// Filename is sent as a BSTR by ref, and the result is a BSTR copied into a new managed
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811131)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RtfImport([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// sData is the only required argument. The four placement VARIANTs are optional, and each
        /// one omitted is sent as Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811132)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ParaText(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string sData, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// The margin getters return a VARIANT, which the marshaler converts to a boxed CLR value:
        /// VT_I4 becomes int, VT_R8 double, VT_BSTR string, and VT_EMPTY null. Callers must check
        /// the runtime type before unboxing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028775)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginLeft();
        
        /// <summary>
        /// Any boxed value can be passed. The marshaler turns an int into VT_I4 and a double into
        /// VT_R8, so the callee may receive different VARIANT types for the same margin.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028775)]
        void set_PageMarginLeft([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028774)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginRight();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028774)]
        void set_PageMarginRight([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028773)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginTop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028773)]
        void set_PageMarginTop([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// The PageInside properties are read-only VARIANTs, each with a single getter slot.
        /// </summary>
        [DispId(1745028772)]
        object PageInsideWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028772)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        [DispId(1745028771)]
        object PageInsideHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028771)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// PageMarginBottom is declared after the PageInside properties rather than beside the
        /// other margins. Moving it to sit with them would change slot positions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028770)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginBottom();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028770)]
        void set_PageMarginBottom([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [DispId(1745028769)]
        object PageInsideLeft {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028769)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        [DispId(1745028768)]
        object PageInsideTop {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028768)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        [DispId(1745028767)]
        object PageInsideRight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028767)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        [DispId(1745028766)]
        object PageInsideBottom {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028766)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Header and footer sizes are VARIANT pairs with the setter first, the reverse of the
        /// margin pairs above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028765)]
        void set_PageHeaderSize([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028765)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageHeaderSize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028764)]
        void set_PageFooterSize([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028764)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageFooterSize();
        
        /// <summary>
        /// OLE_COLOR holds an RGB value as 0x00BBGGRR in a 32-bit unsigned int, so pure red is
        /// 0x000000FF, which is 255. A managed Color must be converted to this layout before the
        /// setter is called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028763)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BorderColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028763)]
        void set_BorderColor([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// ePageNoType crosses as its integer, with the getter before the setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028762)]
        ePageNoType get_PageNumberType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028762)]
        void set_PageNumberType([In(), Out()] ref ePageNoType p0);
        
        /// <summary>
        /// sText is required. vxPos and vyPos are omitted as Missing, MaxPages defaults to false,
        /// and Align defaults to prALLeft, so AddPageNumberAt(ref s) fills in three defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811133)]
        void AddPageNumberAt(
                                [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string sText, 
                                [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                                [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                                [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool MaxPages, 
                                [In(), Out(), Optional(), DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);
        
        /// <summary>
        /// Page and PageNumber have identical signatures but separate DispIds and slots. Both
        /// return a BSTR, and bMaxpages defaults to false when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811134)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Page([In(), Out(), Optional(), DefaultParameterValue(false)] ref bool bMaxpages);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811135)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string PageNumber([In(), Out(), Optional(), DefaultParameterValue(false)] ref bool bMaxpages);
        
        /// <summary>
        /// FontSize is a VARIANT pair, so a fractional size boxed as a double reaches the callee as
        /// VT_R8, and an int as VT_I4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028761)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_FontSize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028761)]
        void set_FontSize([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// This starts a series of four bool style flags, each a get_/set_ pair on its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028760)]
        bool get_FontBold();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028760)]
        void set_FontBold([In(), Out()] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028759)]
        bool get_FontItalic();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028759)]
        void set_FontItalic([In(), Out()] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028758)]
        bool get_FontStrikethru();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028758)]
        void set_FontStrikethru([In(), Out()] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028757)]
        bool get_FontUnderline();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028757)]
        void set_FontUnderline([In(), Out()] ref bool p0);
        
        /// <summary>
        /// The font name is a BSTR pair. The name passed is sent as given, with no managed check
        /// that such a font exists.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028756)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FontName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028756)]
        void set_FontName([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// DrawWidth is a VARIANT pair, so the caller picks the numeric type that is sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028755)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_DrawWidth();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028755)]
        void set_DrawWidth([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// All four coordinates are required VARIANTs; only lbLineBox is optional and defaults to
        /// prLBLine. Each drawing call returns a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawLine(
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x1, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y1, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x2, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y2, 
                        [In(), Out(), Optional(), DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);
        
        /// <summary>
        /// The center and radius are three required VARIANTs, so no argument can be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawCircle(
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// This has the same position VARIANTs as DrawCircle, with separate horizontal and vertical
        /// radii.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811138)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawEllipse(
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xRad, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yRad);
        
        /// <summary>
        /// ply is a single VARIANT. A managed array passed here is wrapped as a VARIANT holding a
        /// SAFEARRAY of the matching element type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811139)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPolygon([In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object ply);
        
        /// <summary>
        /// Two corner points and a radius make five required VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811140)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawRoundRect(
                                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x1, 
                                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y1, 
                                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x2, 
                                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y2, 
                                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// pix is a BSTR and StoreType an enum, both required and both by ref. Width and height are
        /// optional and are sent as Missing when left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811141)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPicture(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string pix, 
                        [In(), Out()] ref eStoreType StoreType, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// This differs from DrawPicture only in taking a StdPicture interface pointer instead of a
        /// string and store type. The optional size VARIANTs behave the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811142)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPictureMemory(
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture pix, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// SetName, SymbolId and vParam are required. Position and size are optional VARIANTs, each
        /// sent as Missing when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811143)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawSymbol(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string SetName, 
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string SymbolId, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object vParam, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vSize);
        
        /// <summary>
        /// All eight arguments are required: arrow types and sizes for each end, then the two end
        /// points. The two eArrowType values are plain enum refs; the sizes and coordinates are
        /// VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811144)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArrow(
                [In(), Out()] ref eArrowType atStart, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object sizeStart, 
                [In(), Out()] ref eArrowType atEnd, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x1, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y1, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object x2, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object y2);
        
        /// <summary>
        /// DrawPSet takes a single point as two required VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811145)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPSet(
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos);
        
        /// <summary>
        /// OldPage defaults to an empty BSTR. Omitting it therefore sends a string, not Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811146)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPageTemplate([In(), Out(), Optional(), DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);
        
        /// <summary>
        /// The result is a single BSTR. Its layout depends on the callee, and nothing in the
        /// signature splits it into individual style names.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811147)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAllStyles();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811148)]
        void ApplyStyle([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Name);
        
        /// <summary>
        /// Only Name is required. The seven style attributes are optional VARIANTs, so omitted ones
        /// arrive as Missing and the callee can leave them unset. The colors here are VARIANTs
        /// rather than OLE_COLOR uints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811149)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddStyle(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Name, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object FontName, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object FontSize, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Bold, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Underline, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Italic, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object ForeColor, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object BackColor);
        
        /// <summary>
        /// Style and Prop are BSTRs and NewValue is a VARIANT, so one method covers every property
        /// type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811150)]
        void ModifyStyle(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Style, 
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Prop, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        
        /// <summary>
        /// The file name goes in as a BSTR and the contents come back as another BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811151)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string FileToString([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Text rotation is a plain int pair; no range is applied on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028754)]
        int get_TextRotation();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028754)]
        void set_TextRotation([In(), Out()] ref int p0);
        
        /// <summary>
        /// eLeadingType and LeadingVal are declared as separate properties. The value is a double,
        /// so fractional values cross without loss.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028753)]
        eLeadingType get_LeadingType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028753)]
        void set_LeadingType([In(), Out()] ref eLeadingType p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028752)]
        double get_LeadingVal();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028752)]
        void set_LeadingVal([In(), Out()] ref double p0);
        
        /// <summary>
        /// The XML document is an MSXML2 IXMLDOMDocument2 interface pointer and the recordset an
        /// ADODB.Recordset. Callers must create both from those libraries' interop types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811152)]
        void FormADO(
                [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, 
                [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// The returned IXMLDOMDocument2 has the same type that FormADO, FormDisplay and LoadXML
        /// accept, so it can be passed straight to them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MSXML2.IXMLDOMDocument2 ReadForm([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// The document and the VBA.Collection are interface pointers. xStart and yStart are
        /// required VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811154)]
        void FormDisplay(
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, 
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colParam, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xStart, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yStart);
        
        /// <summary>
        /// Item and Value are both BSTRs passed by ref, and DocInfoGet reads by the same Item
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811155)]
        void DocInfoSet(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Item, 
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811156)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DocInfoGet([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Item);
        
        /// <summary>
        /// The three required BSTRs go in, and the result is a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811157)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddReference(
                [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Page, 
                [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Frame, 
                [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Element);
        
        /// <summary>
        /// Each Export method takes one location BSTR and returns nothing, so a failing HRESULT,
        /// surfaced as an exception, is the only way a failure shows.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811158)]
        void ExportBMP([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811159)]
        void ExportJPG([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811160)]
        void ExportHTML([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811161)]
        void ExportPDF([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811162)]
        void ExportRTF([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811163)]
        void ExportText([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Text and bct are required. Position and size VARIANTs default to Missing. bAddCheckDigit
        /// has no declared default, so omitting it sends false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811164)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddBarCode(
                    [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Text, 
                    [In(), Out()] ref BarCodeType bct, 
                    [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vHeight, 
                    [In(), Out(), Optional()] ref bool bAddCheckDigit);
        
        /// <summary>
        /// BackColor, ForeColor, FillColor and LineColor use OLE_COLOR in 0x00BBGGRR order; for
        /// example, green is 0x0000FF00.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028751)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BackColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028751)]
        void set_BackColor([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028750)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_ForeColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028750)]
        void set_ForeColor([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028749)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028749)]
        void set_FillColor([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028748)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillStyle();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028748)]
        void set_FillStyle([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028747)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_LineColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028747)]
        void set_LineColor([In(), Out(), ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// The line style uses the VBRUN library's DrawStyleConstants enum, so callers need that
        /// interop type to set it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028746)]
        VBRUN.DrawStyleConstants get_LineType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028746)]
        void set_LineType([In(), Out()] ref VBRUN.DrawStyleConstants p0);
        
        /// <summary>
        /// ClearFrame takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811165)]
        void ClearFrame();
        
        /// <summary>
        /// This takes an already loaded IXMLDOMDocument2, while LoadXMLFromFile takes a path BSTR.
        /// SaveXML writes to a path given the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811166)]
        void LoadXML([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811167)]
        void LoadXMLFromFile([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811168)]
        void SaveXML([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// NewReport takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811169)]
        void NewReport();
        
        /// <summary>
        /// Two VBA.Collection pointers are required. CX and CY are optional VARIANTs, etsStep
        /// defaults to prASLine, and the result is a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811170)]
        bool Tabulate(
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldValues, 
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object CX, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object CY, 
                        [In(), Out(), Optional(), DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Every argument is an optional VARIANT, so ModifyReport() sends six Missing values. A
        /// caller can change one setting by passing only that argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811171)]
        void ModifyReport(
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object GroupCol, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);
        
        /// <summary>
        /// Only the recordset is required. Headers and bWidths default to false and etsStep to
        /// prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811172)]
        void RecordsetReport(
                        [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, 
                        [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool Headers, 
                        [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool bWidths, 
                        [In(), Out(), Optional(), DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// ReportHeaders takes a single ADODB.Recordset interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811173)]
        void ReportHeaders([In(), Out(), MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// All ten arguments are required, with no defaults. The widths and spacings are ints, Fmt
        /// is a VARIANT, and Align, FormatType and CalcType are enums.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811174)]
        void NewColumn(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Id, 
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Title, 
                        [In(), Out()] ref int ColWidth, 
                        [In(), Out()] ref int ColSpaceLeft, 
                        [In(), Out()] ref int ColSpaceRight, 
                        [In(), Out()] ref int DecSpace, 
                        [In(), Out()] ref eColAlign Align, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object Fmt, 
                        [In(), Out()] ref eFormatType FormatType, 
                        [In(), Out()] ref eCalcType CalcType);
        
        /// <summary>
        /// Every argument after Id is optional. Each omitted int or enum arrives as -1, cast to the
        /// enum type where needed, while omitted Title and Fmt arrive as Missing. A caller who
        /// really means -1 can't be told apart from one who left the argument out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811175)]
        void ModifyColumn(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Id, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Title, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int ColWidth, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int ColSpaceLeft, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int ColSpaceRight, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int DecSpace, 
                        [In(), Out(), Optional(), DefaultParameterValue(((eColAlign)(-1)))] ref eColAlign Align, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object Fmt, 
                        [In(), Out(), Optional(), DefaultParameterValue(((eFormatType)(-1)))] ref eFormatType FormatType, 
                        [In(), Out(), Optional(), DefaultParameterValue(((eCalcType)(-1)))] ref eCalcType CalcType);
        
        /// <summary>
        /// About takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811176)]
        void About();
        
        /// <summary>
        /// Line defaults to false when omitted, and the result is a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811177)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetStyle(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Name, 
                        [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool Line);
        
        /// <summary>
        /// The count is returned as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811178)]
        int TotalPages();
        
        /// <summary>
        /// KillDoc takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811179)]
        void KillDoc();
        
        /// <summary>
        /// nEnd defaults to -1, so DeletePage(3) sends start 3 and nEnd -1. The signature alone
        /// doesn't say how the callee reads -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811180)]
        void DeletePage(
                [In(), Out()] ref int start, 
                [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// ClearPage has the same start and nEnd shape as DeletePage, with nEnd defaulting to -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811181)]
        void ClearPage(
                        [In(), Out()] ref int start, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// Color is an Optional uint with no declared default, so Watermark(ref s) sends 0, which
        /// as an OLE_COLOR is black. sFontName defaults to an empty BSTR, and bBold and bItalic
        /// default to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811182)]
        void Watermark(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Text, 
                        [In(), Out(), Optional(), ComAliasName("stdole.OLE_COLOR")] ref uint Color, 
                        [In(), Out(), Optional(), DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, 
                        [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool bBold, 
                        [In(), Out(), Optional(), DefaultParameterValue(false)] ref bool bItalic);
        
        /// <summary>
        /// Grid is marshaled as an IDispatch pointer, so any COM-visible object can be passed.
        /// etsStep defaults to prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811183)]
        void GridReport(
                        [In(), Out(), MarshalAs(UnmanagedType.IDispatch)] ref object Grid, 
                        [In(), Out(), Optional(), DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// The VARIANT argument is converted by the callee, and the result comes back as an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811184)]
        int C_Twips(
                [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// ePaperSize is exchanged as an integer through a get_/set_ pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028745)]
        ePaperSize get_PageSize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028745)]
        void set_PageSize([In(), Out()] ref ePaperSize p0);
        
        /// <summary>
        /// All five arguments are required: the name as a BSTR and the position and size as
        /// VARIANTs. The result is a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811185)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFrame(
                        [In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Name, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object vxp, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object vyp, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object vw, 
                        [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object vh);
        
        /// <summary>
        /// This has the same shape as AddPage, with six optional VARIANTs and a page size whose
        /// omission sends the enum's zero value. Only the margin parameter names differ.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811186)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFirstPage(
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object MarginRight, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object MarginTop, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                        [In(), Out(), Optional(), MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                        [In(), Out(), Optional()] ref ePaperSize vPageSize);
        
        /// <summary>
        /// ParaNextY and the four Frame geometry methods take no arguments and return an int each.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811187)]
        int ParaNextY();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811188)]
        int FrameLeft();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811189)]
        int FrameTop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811190)]
        int FrameWidth();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811191)]
        int FrameHeight();
        
        /// <summary>
        /// Number is an int by ref, and the result is a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811192)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RomanNumber([In(), Out()] ref int Number);
        
        /// <summary>
        /// ShowExportList, EmailFileType and OutputFileType all use ePreviewExport, so the same
        /// integer values apply to each.
        /// </summary>
        [DispId(1745028743)]
        ePreviewExport ShowExportList {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028743)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028743)]
            set;
        }
        
        /// <summary>
        /// Dt is a System.Array passed by ref, marshaled as a SAFEARRAY; the callee can replace it
        /// with another array. etsStep defaults to prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811193)]
        void ArrayReport(
                [In(), Out()] ref System.Array Dt, 
                [In(), Out(), Optional(), DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// frm is an IDispatch pointer, and X and Y are required ints. Width and Height default to
        /// -1f when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811194)]
        void DrawForm(
                        [In(), Out(), MarshalAs(UnmanagedType.IDispatch)] ref object frm, 
                        [In(), Out()] ref int X, 
                        [In(), Out()] ref int Y, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1f)] ref float Width, 
                        [In(), Out(), Optional(), DefaultParameterValue(-1f)] ref float Height);
        
        /// <summary>
        /// The file name is sent as a BSTR by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811195)]
        void LoadTextFile([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// ShowPrintOrientationAsPreview is a bool property with getter and setter on one DispId.
        /// </summary>
        [DispId(1745028742)]
        bool ShowPrintOrientationAsPreview {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028742)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028742)]
            set;
        }
        
        /// <summary>
        /// The e-mail string setters take their value In and by value as a BSTR, so literals assign
        /// directly and nothing is copied back.
        /// </summary>
        [DispId(1745028741)]
        string EmailListofRecipients {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028741)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028741)]
            [param: In()]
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
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1745028739)]
        string EmailBody {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028739)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028739)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1745028738)]
        string EmailFilename {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028738)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028738)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1745028737)]
        ePreviewExport EmailFileType {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028737)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028737)]
            set;
        }
        
        /// <summary>
        /// EmailAutomaticSend is a bool property sent as VARIANT_BOOL.
        /// </summary>
        [DispId(1745028736)]
        bool EmailAutomaticSend {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028736)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028736)]
            set;
        }
        
        /// <summary>
        /// MarginHeight, MarginWidth, PrintWidth and PrintHeight are read-only ints with one slot
        /// each.
        /// </summary>
        [DispId(1745028735)]
        int MarginHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028735)]
            get;
        }
        
        [DispId(1745028734)]
        int MarginWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028734)]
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
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028732)]
            get;
        }
        
        /// <summary>
        /// The RTF file name is sent as a BSTR by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811196)]
        void ShowRTF([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string RTFFile);
        
        /// <summary>
        /// ShowEmailAutomaticUI is a bool property with the usual getter-then-setter slot order.
        /// </summary>
        [DispId(1745028731)]
        bool ShowEmailAutomaticUI {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028731)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028731)]
            set;
        }
        
        /// <summary>
        /// The center and radius are VARIANTs, but the start, end and aspect are ref floats, so
        /// they must be single-precision values and can't be left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArc(
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                            [In(), Out(), MarshalAs(UnmanagedType.Struct)] ref object Radius, 
                            [In(), Out()] ref float dStart, 
                            [In(), Out()] ref float dEnd, 
                            [In(), Out()] ref float dAspect);
        
        /// <summary>
        /// From here on the DispIds don't continue the descending sequence above, so a new member's
        /// DispId can't be inferred from its position and has to match the native interface.
        /// </summary>
        [DispId(1745028933)]
        bool ShowInTaskBar {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028933)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028933)]
            set;
        }
        
        /// <summary>
        /// Collate is a plain int, not a bool, so any 32-bit value can be set.
        /// </summary>
        [DispId(1745028935)]
        int Collate {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028935)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028935)]
            set;
        }
        
        /// <summary>
        /// ePreviewExport is exchanged through a get_/set_ pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028938)]
        ePreviewExport get_OutputFileType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028938)]
        void set_OutputFileType([In(), Out()] ref ePreviewExport p0);
        
        /// <summary>
        /// This property's own name begins with Set, so its methods are get_SetPrintToFile and
        /// set_SetPrintToFile. The value crosses as VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028937)]
        bool get_SetPrintToFile();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028937)]
        void set_SetPrintToFile([In(), Out()] ref bool p0);
        
        /// <summary>
        /// MaxUserText is a read-only int.
        /// </summary>
        [DispId(1745028940)]
        int MaxUserText {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028940)]
            get;
        }
        
        /// <summary>
        /// PDFCompression is an int with a getter and a setter; no range is applied on the managed
        /// side.
        /// </summary>
        [DispId(1745028941)]
        int PDFCompression {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028941)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745028941)]
            set;
        }
        
        /// <summary>
        /// This is the last slot the runtime calls through. Any member added after it must exist at
        /// the same position in the native vtable, or calls to it will reach the wrong function.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811216)]
        void IconFilename([In(), Out(), MarshalAs(UnmanagedType.BStr)] ref string Filename);
    }
}
