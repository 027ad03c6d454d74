/*
 * Declares, for COM interop, an unmanaged interface that .NET code calls to drive a print-preview
 * component. Its members are named for page setup, text and shape drawing, styles, tabular
 * reports, preview-window options, printing and export. Casting a COM object to this interface
 * makes the runtime query it for the interface by the Guid, and the cast fails if the object does
 * not support it. Early-bound calls go to native vtable slots in declaration order, and the
 * DispIds are used only for late-bound IDispatch calls. Some properties are C# properties; others
 * are explicit get_/set_ method pairs whose setters take the new value by ref.
 */
using System;
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    /// <summary>
    /// Without an InterfaceType attribute this ComImport interface is treated as dual, so each
    /// member maps to a vtable slot by its position. Moving, removing or inserting a member shifts
    /// every later slot and sends calls to the wrong native method. FHidden only marks the type as
    /// hidden in type-library browsers.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("5D487505-29A9-40B1-9E04-E33AA89837AD")]
    [ComImport]
    public interface Preview___v0
    {
        /// <summary>
        /// Both strings are marshaled as BSTRs in both directions because they are ref with In and
        /// Out. Whatever the component leaves in them is copied back into the caller's variables.
        /// The bool result is returned directly.
        /// </summary>
        [DispId(1610811106)]
        bool Authorize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);

        /// <summary>
        /// A getter and setter sharing one DispId are the get and put halves of a single COM
        /// property. Declared as methods, they need method calls, such as set_RightToLeft(ref
        /// flag), instead of property syntax. Here the setter's slot comes before the getter's, and
        /// that order has to stay as declared.
        /// </summary>
        [DispId(1745028833)]
        void set_RightToLeft([In, Out] ref bool p0);

        [DispId(1745028833)]
        bool get_RightToLeft();

        [DispId(1745028832)]
        void set_TopPositionPreviewWindow([In, Out] ref int p0);

        [DispId(1745028832)]
        int get_TopPositionPreviewWindow();

        [DispId(1745028831)]
        void set_LeftPositionPreviewWindow([In, Out] ref int p0);

        [DispId(1745028831)]
        int get_LeftPositionPreviewWindow();

        [DispId(1745028830)]
        void set_QuitAfterPrint([In, Out] ref bool p0);

        [DispId(1745028830)]
        bool get_QuitAfterPrint();

        /// <summary>
        /// Declared as a C# property, this takes two consecutive slots, getter first and then
        /// setter. Unlike the explicit set_ methods, the setter receives its value by value, so
        /// nothing is copied back to the caller.
        /// </summary>
        [DispId(1745028829)]
        bool ShowTrayIcon { get; set; }

        /// <summary>
        /// Here the getter precedes the setter, the reverse of the RightToLeft pair. Each pair
        /// keeps its own declared order because the slots follow it.
        /// </summary>
        [DispId(1745028828)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_OutputFile();

        [DispId(1745028828)]
        void set_OutputFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745028827)]
        OutputType get_Output();

        [DispId(1745028827)]
        void set_Output([In, Out] ref OutputType p0);

        /// <summary>
        /// Both parameters are optional with declared defaults. A C# caller that omits them sends
        /// prOTDefault and prBNDefault, and because this is a COM interface the ref keyword may
        /// also be left off.
        /// </summary>
        [DispId(1610811107)]
        void EndDocument([In, Out, Optional, DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [In, Out, Optional, DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);

        [DispId(1745028826)]
        WindowStateType get_WindowState();

        [DispId(1745028826)]
        void set_WindowState([In, Out] ref WindowStateType p0);

        [DispId(1610811108)]
        void SetLanguage([In, Out] ref LanguageType Language);

        [DispId(1610811109)]
        void SetPrinter([In, Out, MarshalAs(UnmanagedType.BStr)] ref string PrinterName);

        [DispId(1745028825)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrinterName();

        [DispId(1745028825)]
        void set_PrinterName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// This is a parameterized property: pageName acts as an index VARIANT passed ahead of the
        /// value. Omitting pageName sends Type.Missing, which reaches COM as a VARIANT of type
        /// VT_ERROR with DISP_E_PARAMNOTFOUND.
        /// </summary>
        [DispId(1745028824)]
        ePaperBin get_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);

        /// <summary>
        /// Following the COM property-put convention, the new value p1 comes last, after the
        /// pageName index. It is optional without a declared default, so omitting it sends the
        /// enum's zero value.
        /// </summary>
        [DispId(1745028824)]
        void set_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperBin p1);

        [DispId(1745028823)]
        ePaperSize get_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);

        [DispId(1745028823)]
        void set_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperSize p1);

        [DispId(1745028822)]
        void set_PagesOpt([In, Out] ref ePagesOpt p0);

        [DispId(1745028822)]
        ePagesOpt get_PagesOpt();

        [DispId(1745028821)]
        void set_OddEven([In, Out] ref eOddEven p0);

        [DispId(1745028821)]
        eOddEven get_OddEven();

        [DispId(1745028820)]
        void set_OrientOpt([In, Out] ref eOrientOpt p0);

        [DispId(1745028820)]
        eOrientOpt get_OrientOpt();

        [DispId(1745028819)]
        void set_PageRange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745028819)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PageRange();

        /// <summary>
        /// A read-only property occupies only a getter slot. TwipsPerPixelY below is declared the
        /// same way.
        /// </summary>
        [DispId(1745028818)]
        float TwipsPerPixelX { get; }

        [DispId(1745028817)]
        float TwipsPerPixelY { get; }

        /// <summary>
        /// The text goes in as a BSTR and comes back by ref. TextWidth below takes the same form,
        /// and both return an int.
        /// </summary>
        [DispId(1610811110)]
        int TextHeight([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);

        [DispId(1610811111)]
        int TextWidth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);

        [DispId(1745028816)]
        bool ShowPrintButton { get; set; }

        [DispId(1745028815)]
        bool ShowPrintDirectButton { get; set; }

        [DispId(1745028814)]
        bool ShowFindButton { get; set; }

        [DispId(1745028813)]
        bool ShowMailButton { get; set; }

        [DispId(1745028812)]
        bool ShowZoomButton { get; set; }

        [DispId(1745028811)]
        bool ShowToolbar { get; set; }

        [DispId(1745028810)]
        bool ShowStatusBar { get; set; }

        /// <summary>
        /// Read-only BSTR property. The MarshalAs on the get accessor converts the returned BSTR
        /// into a managed string.
        /// </summary>
        [DispId(1745028809)]
        string Version { [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(1745028808)]
        ZoomType Zoom { get; set; }

        [DispId(1745028807)]
        bool ShowPrintToFile { get; set; }

        [DispId(1745028806)]
        bool ShowPrintOrientation { get; set; }

        [DispId(1745028805)]
        bool ShowPaperSizeSelection { get; set; }

        [DispId(1745028804)]
        bool ShowPrinterSetup { get; set; }

        /// <summary>
        /// The setter is marked In only, so the caption string is marshaled to the component and
        /// not copied back. The explicit set_ methods behave differently because they take ref
        /// In/Out parameters.
        /// </summary>
        [DispId(1745028803)]
        string Caption { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Id is passed by ref as an In/Out int, so it can be changed by the call. The text comes
        /// back as a BSTR. SetInterfaceText below takes the same Id together with a text argument.
        /// </summary>
        [DispId(1610811112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetInterfaceText([In, Out] ref int Id);

        [DispId(1610811113)]
        void SetInterfaceText([In, Out] ref int Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);

        [DispId(1745028802)]
        int Copies { get; set; }

        [DispId(1745028801)]
        CharsetType Charset { get; set; }

        [DispId(1745028800)]
        bool Modal { get; set; }

        [DispId(1745028799)]
        bool ShowStatusBarIcon { get; set; }

        [DispId(1745028798)]
        bool AllowMouseToZoom { get; set; }

        [DispId(1745028797)]
        bool MouseWheel { get; set; }

        [DispId(1745028796)]
        bool ToolbarIE4 { get; set; }

        [DispId(1745028795)]
        PrintQualityType PrintQuality { get; set; }

        [DispId(1745028794)]
        ColorModeType ColorMode { get; set; }

        /// <summary>
        /// These read-only strings carry no MarshalAs, but BSTR is the default marshaling for
        /// strings on COM interfaces. They therefore travel the same way as the explicitly marked
        /// ones.
        /// </summary>
        [DispId(1745028793)]
        string DeviceName { get; }

        [DispId(1745028792)]
        string DriverName { get; }

        [DispId(1745028791)]
        string Port { get; }

        [DispId(1745028790)]
        bool AllowPrinterDialog { get; set; }

        [DispId(1745028789)]
        bool DirectPrinting { get; set; }

        [DispId(1745028788)]
        bool ShowCopyClipboardButton { get; set; }

        [DispId(1745028787)]
        bool ShowCustomButton { get; set; }

        [DispId(1610811115)]
        void GenerateCustomButton();

        [DispId(1610811116)]
        void GenerateEndPrint();

        [DispId(1610811117)]
        void GeneratePrintCancel();

        /// <summary>
        /// The picture is passed by ref as an interface pointer from the stdole interop types, so
        /// the caller must supply a StdPicture-compatible COM object. SetEMailFormPicture and Icon
        /// below use the same form.
        /// </summary>
        [DispId(1610811118)]
        void SetStatusBarIcon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);

        [DispId(1610811119)]
        void SetEMailFormPicture([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture bmp);

        [DispId(1610811120)]
        void Icon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);

        [DispId(1745028786)]
        bool ShowArrows { get; set; }

        /// <summary>
        /// Unlike most members, both arguments here are passed by value with In only. The caller's
        /// variables stay unchanged, and the converted figure comes back only as the float result.
        /// ConvertFromTwip below has the same shape.
        /// </summary>
        [DispId(1610811125)]
        float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);

        [DispId(1610811126)]
        float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);

        /// <summary>
        /// The input string and the VBA.Collection are both passed by ref, so the call can replace
        /// either of them. The result is a separate BSTR.
        /// </summary>
        [DispId(1610811127)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Substitution([In, Out, MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Params);

        [DispId(1745028785)]
        int PageWidth { get; set; }

        [DispId(1745028784)]
        int PageHeight { get; set; }

        [DispId(1745028783)]
        eOrientation get_Orientation();

        [DispId(1745028783)]
        void set_Orientation([In, Out] ref eOrientation p0);

        [DispId(1745028782)]
        bool get_ShowPrintable();

        [DispId(1745028782)]
        void set_ShowPrintable([In, Out] ref bool p0);

        [DispId(1745028781)]
        int get_ShowPrintableColor();

        [DispId(1745028781)]
        void set_ShowPrintableColor([In, Out] ref int p0);

        /// <summary>
        /// Every margin and size argument is an optional VARIANT, and any one omitted is sent as
        /// Type.Missing. vPageSize is an optional enum with no declared default, so omitting it
        /// sends the enum's zero value. NewPage below takes the same six VARIANTs but has no
        /// page-size parameter.
        /// </summary>
        [DispId(1610811128)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);

        [DispId(1610811129)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string NewPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);

        [DispId(1745028780)]
        bool get_ShowBorder();

        [DispId(1745028780)]
        void set_ShowBorder([In, Out] ref bool p0);

        /// <summary>
        /// Text is a VARIANT, so values of any type can be passed. Omitted positions are sent as
        /// Type.Missing. Omitting Align or etsStep sends prALLeft or prASLine respectively.
        /// </summary>
        [DispId(1610811130)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddTextAt([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        [DispId(1745028779)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentFrame();

        [DispId(1745028779)]
        void set_CurrentFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745028778)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrentPage();

        [DispId(1745028778)]
        void set_CurrentPage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745028777)]
        int get_CurrentX();

        [DispId(1745028777)]
        void set_CurrentX([In, Out] ref int p0);

        [DispId(1745028776)]
        int get_CurrentY();

        [DispId(1745028776)]
        void set_CurrentY([In, Out] ref int p0);

        [DispId(1610811131)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RtfImport([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        [DispId(1610811132)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ParaText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        /// <summary>
        /// The margin getters and setters exchange VARIANTs, so the managed side sees object and
        /// the caller must cast the result. The setter copies any value the component changes back
        /// into the caller's variable.
        /// </summary>
        [DispId(1745028775)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginLeft();

        [DispId(1745028775)]
        void set_PageMarginLeft([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028774)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginRight();

        [DispId(1745028774)]
        void set_PageMarginRight([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028773)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginTop();

        [DispId(1745028773)]
        void set_PageMarginTop([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        /// <summary>
        /// Read-only VARIANT properties, as are the PageInsideLeft, Top, Right and Bottom members
        /// below. Each takes one getter slot.
        /// </summary>
        [DispId(1745028772)]
        object PageInsideWidth { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028771)]
        object PageInsideHeight { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028770)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageMarginBottom();

        [DispId(1745028770)]
        void set_PageMarginBottom([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028769)]
        object PageInsideLeft { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028768)]
        object PageInsideTop { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028767)]
        object PageInsideRight { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028766)]
        object PageInsideBottom { [return: MarshalAs(UnmanagedType.Struct)] get; }

        [DispId(1745028765)]
        void set_PageHeaderSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028765)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageHeaderSize();

        [DispId(1745028764)]
        void set_PageFooterSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028764)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_PageFooterSize();

        /// <summary>
        /// The OLE_COLOR alias is recorded only in metadata, and the value marshals as a 32-bit
        /// unsigned integer. The other colour members follow the same pattern.
        /// </summary>
        [DispId(1745028763)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BorderColor();

        [DispId(1745028763)]
        void set_BorderColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        [DispId(1745028762)]
        ePageNoType get_PageNumberType();

        [DispId(1745028762)]
        void set_PageNumberType([In, Out] ref ePageNoType p0);

        /// <summary>
        /// sText is required; the position VARIANTs are optional and sent as Type.Missing when left
        /// out. Omitting MaxPages sends false, and omitting Align sends prALLeft.
        /// </summary>
        [DispId(1610811133)]
        void AddPageNumberAt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(false)] ref bool MaxPages, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);

        /// <summary>
        /// bMaxpages defaults to false when omitted and comes back by ref after the call.
        /// PageNumber below uses the same signature.
        /// </summary>
        [DispId(1610811134)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Page([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);

        [DispId(1610811135)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string PageNumber([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);

        /// <summary>
        /// Font size travels as a VARIANT in both directions. The bold, italic, strikethrough and
        /// underline flags that follow are plain bools.
        /// </summary>
        [DispId(1745028761)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_FontSize();

        [DispId(1745028761)]
        void set_FontSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(1745028760)]
        bool get_FontBold();

        [DispId(1745028760)]
        void set_FontBold([In, Out] ref bool p0);

        [DispId(1745028759)]
        bool get_FontItalic();

        [DispId(1745028759)]
        void set_FontItalic([In, Out] ref bool p0);

        [DispId(1745028758)]
        bool get_FontStrikethru();

        [DispId(1745028758)]
        void set_FontStrikethru([In, Out] ref bool p0);

        [DispId(1745028757)]
        bool get_FontUnderline();

        [DispId(1745028757)]
        void set_FontUnderline([In, Out] ref bool p0);

        [DispId(1745028756)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FontName();

        [DispId(1745028756)]
        void set_FontName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745028755)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_DrawWidth();

        [DispId(1745028755)]
        void set_DrawWidth([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        /// <summary>
        /// The four coordinates carry no Optional attribute, so a caller must supply all of them as
        /// objects. Only lbLineBox may be omitted, and it then sends prLBLine.
        /// </summary>
        [DispId(1610811136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawLine([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);

        [DispId(1610811137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawCircle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);

        [DispId(1610811138)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawEllipse([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);

        /// <summary>
        /// The whole shape is passed as one VARIANT. A managed array placed in it is marshaled as a
        /// VARIANT holding a SAFEARRAY.
        /// </summary>
        [DispId(1610811139)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPolygon([In, Out, MarshalAs(UnmanagedType.Struct)] ref object ply);

        [DispId(1610811140)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawRoundRect([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);

        /// <summary>
        /// The picture is identified by a BSTR plus a store-type enum. DrawPictureMemory below
        /// takes a StdPicture interface pointer instead, with the same position and optional size
        /// VARIANTs.
        /// </summary>
        [DispId(1610811141)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPicture([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, [In, Out] ref eStoreType StoreType, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        [DispId(1610811142)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPictureMemory([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture pix, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);

        [DispId(1610811143)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawSymbol([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);

        [DispId(1610811144)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArrow([In, Out] ref eArrowType atStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeStart, [In, Out] ref eArrowType atEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2);

        [DispId(1610811145)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawPSet([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);

        [DispId(1610811146)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPageTemplate([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);

        [DispId(1610811147)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAllStyles();

        [DispId(1610811148)]
        void ApplyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);

        [DispId(1610811149)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontName, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontSize, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Bold, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Underline, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Italic, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ForeColor, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object BackColor);

        [DispId(1610811150)]
        void ModifyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);

        [DispId(1610811151)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string FileToString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        [DispId(1745028754)]
        int get_TextRotation();

        [DispId(1745028754)]
        void set_TextRotation([In, Out] ref int p0);

        [DispId(1745028753)]
        eLeadingType get_LeadingType();

        [DispId(1745028753)]
        void set_LeadingType([In, Out] ref eLeadingType p0);

        [DispId(1745028752)]
        double get_LeadingVal();

        [DispId(1745028752)]
        void set_LeadingVal([In, Out] ref double p0);

        /// <summary>
        /// Both arguments are interface pointers from the MSXML2 and ADODB interop types. The
        /// caller must pass objects implementing IXMLDOMDocument2 and Recordset.
        /// </summary>
        [DispId(1610811152)]
        void FormADO([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);

        /// <summary>
        /// The return type matches the xml parameter of FormADO, FormDisplay and LoadXML, so the
        /// document it yields can be passed straight to those calls.
        /// </summary>
        [DispId(1610811153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MSXML2.IXMLDOMDocument2 ReadForm([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        /// <summary>
        /// xStart and yStart are not optional, so the caller must supply both VARIANTs along with
        /// the document and the parameter collection.
        /// </summary>
        [DispId(1610811154)]
        void FormDisplay([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colParam, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yStart);

        [DispId(1610811155)]
        void DocInfoSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Value);

        [DispId(1610811156)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DocInfoGet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item);

        [DispId(1610811157)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddReference([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Page, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Frame, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Element);

        [DispId(1610811158)]
        void ExportBMP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        [DispId(1610811159)]
        void ExportJPG([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        [DispId(1610811160)]
        void ExportHTML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        [DispId(1610811161)]
        void ExportPDF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        [DispId(1610811162)]
        void ExportRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        [DispId(1610811163)]
        void ExportText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

        /// <summary>
        /// bAddCheckDigit is optional with no declared default, so leaving it out sends false.
        /// Omitted position and size VARIANTs are sent as Type.Missing.
        /// </summary>
        [DispId(1610811164)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddBarCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref BarCodeType bct, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, [In, Out, Optional] ref bool bAddCheckDigit);

        [DispId(1745028751)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_BackColor();

        [DispId(1745028751)]
        void set_BackColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        [DispId(1745028750)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_ForeColor();

        [DispId(1745028750)]
        void set_ForeColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        [DispId(1745028749)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillColor();

        [DispId(1745028749)]
        void set_FillColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        [DispId(1745028748)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_FillStyle();

        [DispId(1745028748)]
        void set_FillStyle([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        [DispId(1745028747)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_LineColor();

        [DispId(1745028747)]
        void set_LineColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);

        /// <summary>
        /// The line type uses an enum from the VBRUN interop types, so callers need a reference to
        /// that assembly to pass or read it.
        /// </summary>
        [DispId(1745028746)]
        VBRUN.DrawStyleConstants get_LineType();

        [DispId(1745028746)]
        void set_LineType([In, Out] ref VBRUN.DrawStyleConstants p0);

        [DispId(1610811165)]
        void ClearFrame();

        [DispId(1610811166)]
        void LoadXML([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml);

        [DispId(1610811167)]
        void LoadXMLFromFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        [DispId(1610811168)]
        void SaveXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        [DispId(1610811169)]
        void NewReport();

        /// <summary>
        /// The two collections are required. CX and CY default to Type.Missing and etsStep to
        /// prASLine. A bool result is returned.
        /// </summary>
        [DispId(1610811170)]
        bool Tabulate([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldValues, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CX, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CY, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        [DispId(1610811171)]
        void ModifyReport([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object GroupCol, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);

        /// <summary>
        /// Omitting Headers or bWidths sends false, and omitting etsStep sends prASLine. The
        /// recordset itself is required.
        /// </summary>
        [DispId(1610811172)]
        void RecordsetReport([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, [In, Out, Optional, DefaultParameterValue(false)] ref bool Headers, [In, Out, Optional, DefaultParameterValue(false)] ref bool bWidths, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        [DispId(1610811173)]
        void ReportHeaders([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);

        /// <summary>
        /// All ten arguments are required and passed by ref, so the caller must supply a variable
        /// for each one, including Fmt as a VARIANT.
        /// </summary>
        [DispId(1610811174)]
        void NewColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out] ref int ColWidth, [In, Out] ref int ColSpaceLeft, [In, Out] ref int ColSpaceRight, [In, Out] ref int DecSpace, [In, Out] ref eColAlign Align, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out] ref eFormatType FormatType, [In, Out] ref eCalcType CalcType);

        /// <summary>
        /// Each omitted int sends -1, each omitted enum sends its prCAError, prFTError or prCTError
        /// member, and omitted Title or Fmt sends Type.Missing. For example, ModifyColumn(ref id,
        /// ColWidth: 800) sends 800 with -1 for the other three ints. A caller that passes -1
        /// itself is therefore indistinguishable from one that omitted the argument.
        /// </summary>
        [DispId(1610811175)]
        void ModifyColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColWidth, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, [In, Out, Optional, DefaultParameterValue(-1)] ref int DecSpace, [In, Out, Optional, DefaultParameterValue(eColAlign.prCAError)] ref eColAlign Align, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out, Optional, DefaultParameterValue(eFormatType.prFTError)] ref eFormatType FormatType, [In, Out, Optional, DefaultParameterValue(eCalcType.prCTError)] ref eCalcType CalcType);

        [DispId(1610811176)]
        void About();

        [DispId(1610811177)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, DefaultParameterValue(false)] ref bool Line);

        [DispId(1610811178)]
        int TotalPages();

        [DispId(1610811179)]
        void KillDoc();

        /// <summary>
        /// start is required. Omitting nEnd sends -1. ClearPage below has the same signature and
        /// defaults.
        /// </summary>
        [DispId(1610811180)]
        void DeletePage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);

        [DispId(1610811181)]
        void ClearPage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);

        /// <summary>
        /// Color is optional with no declared default, so omitting it sends 0. Omitting bBold or
        /// bItalic sends false.
        /// </summary>
        [DispId(1610811182)]
        void Watermark([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In, Out, Optional, DefaultParameterValue(false)] ref bool bBold, [In, Out, Optional, DefaultParameterValue(false)] ref bool bItalic);

        /// <summary>
        /// Grid is marshaled as an IDispatch pointer. A managed object passed here reaches the
        /// component through a COM callable wrapper.
        /// </summary>
        [DispId(1610811183)]
        void GridReport([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        [DispId(1610811184)]
        int C_Twips([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Value);

        [DispId(1745028745)]
        ePaperSize get_PageSize();

        [DispId(1745028745)]
        void set_PageSize([In, Out] ref ePaperSize p0);

        [DispId(1610811185)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);

        [DispId(1610811186)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddFirstPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);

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

        [DispId(1610811192)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RomanNumber([In, Out] ref int Number);

        [DispId(1745028743)]
        ePreviewExport ShowExportList { get; set; }

        /// <summary>
        /// System.Array is marshaled by default as a SAFEARRAY. Being ref, it can be replaced by
        /// the component and copied back into the caller's variable.
        /// </summary>
        [DispId(1610811193)]
        void ArrayReport([In, Out] ref Array Dt, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

        /// <summary>
        /// X and Y are required ints passed by ref. Omitting Width or Height sends -1f. frm goes
        /// across as an IDispatch pointer.
        /// </summary>
        [DispId(1610811194)]
        void DrawForm([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object frm, [In, Out] ref int X, [In, Out] ref int Y, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);

        [DispId(1610811195)]
        void LoadTextFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);

        [DispId(1745028742)]
        bool ShowPrintOrientationAsPreview { get; set; }

        /// <summary>
        /// Each e-mail string property has an In-only setter and a BSTR getter, so assigning one
        /// never changes the caller's string.
        /// </summary>
        [DispId(1745028741)]
        string EmailListofRecipients { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745028740)]
        string EmailSubject { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745028739)]
        string EmailBody { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745028738)]
        string EmailFilename { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745028737)]
        ePreviewExport EmailFileType { get; set; }

        [DispId(1745028736)]
        bool EmailAutomaticSend { get; set; }

        [DispId(1745028735)]
        int MarginHeight { get; }

        [DispId(1745028734)]
        int MarginWidth { get; }

        [DispId(1745028733)]
        int PrintWidth { get; }

        [DispId(1745028732)]
        int PrintHeight { get; }

        [DispId(1610811196)]
        void ShowRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string RTFFile);

        [DispId(1745028731)]
        bool ShowEmailAutomaticUI { get; set; }

        /// <summary>
        /// Unlike most drawing calls, the start, end and aspect values are typed floats rather than
        /// VARIANTs. All six arguments are required.
        /// </summary>
        [DispId(1610811203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DrawArc([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, [In, Out] ref float dStart, [In, Out] ref float dEnd, [In, Out] ref float dAspect);

        /// <summary>
        /// These members keep their place after DrawArc in slot order whatever their DispId values
        /// are, because only declaration order decides the vtable slot for early-bound calls.
        /// </summary>
        [DispId(1745028933)]
        bool ShowInTaskBar { get; set; }

        [DispId(1745028935)]
        int Collate { get; set; }

        /// <summary>
        /// Another explicit pair sharing a DispId, with the getter first and the setter taking the
        /// export type by ref.
        /// </summary>
        [DispId(1745028938)]
        ePreviewExport get_OutputFileType();

        [DispId(1745028938)]
        void set_OutputFileType([In, Out] ref ePreviewExport p0);

        [DispId(1745028937)]
        bool get_SetPrintToFile();

        [DispId(1745028937)]
        void set_SetPrintToFile([In, Out] ref bool p0);

        [DispId(1745028940)]
        int MaxUserText { get; }

        [DispId(1745028941)]
        int PDFCompression { get; set; }

        /// <summary>
        /// As the last declared member, this fills the final slot of the interface. Any member
        /// declared after it would address a slot the native object would need to provide.
        /// </summary>
        [DispId(1610811216)]
        void IconFilename([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
    }
}
