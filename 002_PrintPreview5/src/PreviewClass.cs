/*
 * Wraps a COM component in a .NET class so that managed code can create it with new and call it.
 * ComImport with the Guid makes the runtime create the registered COM object. Every member is
 * extern with InternalCall, so none has a managed body and each call is forwarded to the
 * component. ClassInterfaceType.None means the class adds no interface of its own; callers reach
 * the members through _Preview and Preview, and ComSourceInterfaces ties the three events to the
 * __Preview source interface. Each COM property appears as a get_/set_ pair sharing one DispId.
 * Most parameters are ref with In and Out, so the component can write back into the caller's
 * variables.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrintPreview5
{
    
    
    /// <summary>
    /// The class PreviewClass is defined with the attribute ComSourceInterfaces
    /// You should use the interface for early bound events in your client code
    /// </summary>
    [ComImport()]
    [Guid("3CFB1A18-1C0B-48B7-BAC3-DDBADCDB6925")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("PrintPreview5.__Preview\0\0")]
    public class PreviewClass : _Preview, Preview, __Preview_Event {
        
        /// <summary>
        /// Adding a handler makes the runtime connect a sink to the component's __Preview source
        /// interface. The handler then runs when the component fires the event, with the signature
        /// fixed by __Preview_CustomButtonClickEventHandler.
        /// </summary>
        public virtual extern event __Preview_CustomButtonClickEventHandler CustomButtonClick;
        
        /// <summary>
        /// Same sink mechanism as CustomButtonClick. A handler attached after the component has
        /// fired the event does not receive that earlier firing.
        /// </summary>
        public virtual extern event __Preview_PrintCompleteEventHandler PrintComplete;
        
        /// <summary>
        /// Removing the handler with -= asks the runtime to stop delivering this event to that
        /// handler.
        /// </summary>
        public virtual extern event __Preview_PrintCancelEventHandler PrintCancel;
        
        /// <summary>
        /// Both strings cross as BSTRs by reference with In and Out, so after the call Name and
        /// LicenseKey hold whatever the component wrote back. Because they are ref, the caller must
        /// pass variables, not literals; the bool result is the component's answer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811106)]
        public virtual extern bool Authorize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);
        
        /// <summary>
        /// The getter and setter share DispId 1745028833; that is how one COM property becomes a
        /// get_/set_ method pair, and late-bound callers use the same id for both directions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028833)]
        public virtual extern bool get_RightToLeft();
        
        /// <summary>
        /// The new value goes by ref, so even a constant needs a local first, e.g. bool v = true;
        /// set_RightToLeft(ref v).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028833)]
        public virtual extern void set_RightToLeft([In, Out] ref bool p0);
        
        /// <summary>
        /// Read half of a property paired through DispId 1745028832; the value crosses COM as a
        /// 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028832)]
        public virtual extern int get_TopPositionPreviewWindow();
        
        /// <summary>
        /// Takes the value by ref with In and Out, so the caller's int may be changed by the
        /// component after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028832)]
        public virtual extern void set_TopPositionPreviewWindow([In, Out] ref int p0);
        
        /// <summary>
        /// Same shape as the top position: an int property split into a getter and a setter under
        /// DispId 1745028831.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028831)]
        public virtual extern int get_LeftPositionPreviewWindow();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028831)]
        public virtual extern void set_LeftPositionPreviewWindow([In, Out] ref int p0);
        
        /// <summary>
        /// Boolean property under DispId 1745028830; read with this getter and change it with
        /// set_QuitAfterPrint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028830)]
        public virtual extern bool get_QuitAfterPrint();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028830)]
        public virtual extern void set_QuitAfterPrint([In, Out] ref bool p0);
        
        /// <summary>
        /// The return is marked BStr, so the runtime turns the component's BSTR into a managed
        /// string and releases the BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028828)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_OutputFile();
        
        /// <summary>
        /// The path string goes as a BSTR by reference, so the caller's variable may be replaced by
        /// what the component writes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028828)]
        public virtual extern void set_OutputFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// OutputType crosses COM as its underlying integer, so a value with no named member still
        /// comes back as that number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028827)]
        public virtual extern OutputType get_Output();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028827)]
        public virtual extern void set_Output([In, Out] ref OutputType p0);
        
        /// <summary>
        /// Both parameters are optional with defaults, so EndDocument() with no arguments sends
        /// OutputType.prOTDefault and ePaperBin.prBNDefault. Passing only one, e.g. a paper bin by
        /// name, still sends prOTDefault for the output.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811107)]
        public virtual extern void EndDocument([In, Out, Optional, DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [In, Out, Optional, DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);
        
        /// <summary>
        /// Window state property under DispId 1745028826, read here and written by set_WindowState.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028826)]
        public virtual extern WindowStateType get_WindowState();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028826)]
        public virtual extern void set_WindowState([In, Out] ref WindowStateType p0);
        
        /// <summary>
        /// The language travels as a LanguageType by ref, so a local variable is needed to hold it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811108)]
        public virtual extern void SetLanguage([In, Out] ref LanguageType Language);
        
        /// <summary>
        /// Separate from the PrinterName property: this method has its own DispId, 1610811109,
        /// while the property uses 1745028825.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811109)]
        public virtual extern void SetPrinter([In, Out, MarshalAs(UnmanagedType.BStr)] ref string PrinterName);
        
        /// <summary>
        /// Read half of the PrinterName property; the BSTR result becomes a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028825)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PrinterName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028825)]
        public virtual extern void set_PrinterName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// A property with an argument: the getter takes pageName, and the setter takes pageName
        /// and then the new value p1, both under DispId 1745028824. pageName is an optional
        /// VARIANT; when it is left out, the runtime sends Type.Missing as a missing-parameter
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028824)]
        public virtual extern ePaperBin get_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// COM puts an indexed property's new value last, which is why pageName comes before p1
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028824)]
        public virtual extern void set_PaperBin([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperBin p1);
        
        /// <summary>
        /// Same indexed shape as PaperBin: the getter takes pageName, and the setter takes pageName
        /// and then the ePaperSize value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028823)]
        public virtual extern ePaperSize get_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028823)]
        public virtual extern void set_PaperSize([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, [In, Out, Optional] ref ePaperSize p1);
        
        /// <summary>
        /// Here the setter is declared before its getter. With ClassInterfaceType.None the class's
        /// member order builds no vtable; calls bind through the implemented interfaces and the
        /// shared DispId 1745028822.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028822)]
        public virtual extern void set_PagesOpt([In, Out] ref ePagesOpt p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028822)]
        public virtual extern ePagesOpt get_PagesOpt();
        
        /// <summary>
        /// eOddEven property; set_OddEven and get_OddEven share DispId 1745028821.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028821)]
        public virtual extern void set_OddEven([In, Out] ref eOddEven p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028821)]
        public virtual extern eOddEven get_OddEven();
        
        /// <summary>
        /// eOrientOpt property under DispId 1745028820. It is a separate member from Orientation,
        /// which uses 1745028783.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028820)]
        public virtual extern void set_OrientOpt([In, Out] ref eOrientOpt p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028820)]
        public virtual extern eOrientOpt get_OrientOpt();
        
        /// <summary>
        /// The page range is passed as a BSTR string; get_PageRange reads it back under the same
        /// DispId 1745028819.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028819)]
        public virtual extern void set_PageRange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028819)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PageRange();
        
        /// <summary>
        /// Sends the text as a BSTR by reference and returns an int measurement from the component.
        /// TextWidth below has the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811110)]
        public virtual extern int TextHeight([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Same call shape as TextHeight, with its own DispId 1610811111.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811111)]
        public virtual extern int TextWidth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Looks up a string by an int Id; SetInterfaceText takes the same kind of Id together with
        /// the new text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811112)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetInterfaceText([In, Out] ref int Id);
        
        /// <summary>
        /// Both Id and Text are ref with In and Out, so both of the caller's variables may be
        /// changed by the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811113)]
        public virtual extern void SetInterfaceText([In, Out] ref int Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// This method and the two after it take no arguments and return nothing, so nothing
        /// crosses the boundary but the call itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811115)]
        public virtual extern void GenerateCustomButton();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811116)]
        public virtual extern void GenerateEndPrint();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811117)]
        public virtual extern void GeneratePrintCancel();
        
        /// <summary>
        /// The picture crosses as a COM interface pointer (UnmanagedType.Interface) to a
        /// stdole.StdPicture.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811118)]
        public virtual extern void SetStatusBarIcon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// Takes a stdole.StdPicture by ref as an interface pointer, in the same way as
        /// SetStatusBarIcon.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811119)]
        public virtual extern void SetEMailFormPicture([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture bmp);
        
        /// <summary>
        /// A method, not a property, whose parameter is also named Icon. IconFilename further down
        /// takes a file name string instead of a picture.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811120)]
        public virtual extern void Icon([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// ConvertToTwip and ConvertFromTwip are the only members here whose arguments go by value
        /// ([In] only), so constants can be passed directly without temporaries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811125)]
        public virtual extern float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);
        
        /// <summary>
        /// The mirror of ConvertToTwip: same PrinterScaleType and float arguments, with its own
        /// DispId, 1610811126.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811126)]
        public virtual extern float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);
        
        /// <summary>
        /// Takes the input string and a VBA.Collection interface pointer, both by ref, and returns
        /// a new BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811127)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Substitution([In, Out, MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Params);
        
        /// <summary>
        /// eOrientation property under DispId 1745028783, separate from OrientOpt.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028783)]
        public virtual extern eOrientation get_Orientation();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028783)]
        public virtual extern void set_Orientation([In, Out] ref eOrientation p0);
        
        /// <summary>
        /// Boolean property read here and written through set_ShowPrintable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028782)]
        public virtual extern bool get_ShowPrintable();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028782)]
        public virtual extern void set_ShowPrintable([In, Out] ref bool p0);
        
        /// <summary>
        /// The colour for this property is typed as a plain int, unlike BorderColor and the other
        /// colours, which are OLE_COLOR uint values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028781)]
        public virtual extern int get_ShowPrintableColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028781)]
        public virtual extern void set_ShowPrintableColor([In, Out] ref int p0);
        
        /// <summary>
        /// All seven parameters are optional. The first six are VARIANTs (MarshalAs Struct), and
        /// any that are left out arrive as missing. Named arguments let a caller set only some,
        /// e.g. AddPage(vMarginTop: ref top) sends top and leaves the other VARIANTs missing. The
        /// result is returned as a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811128)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Takes the same six VARIANT parameters as AddPage but no page-size parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811129)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string NewPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);
        
        /// <summary>
        /// Boolean border-visibility property under DispId 1745028780.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028780)]
        public virtual extern bool get_ShowBorder();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028780)]
        public virtual extern void set_ShowBorder([In, Out] ref bool p0);
        
        /// <summary>
        /// Every parameter is optional. If Align is left out it is sent as eAlignType.prALLeft, and
        /// if etsStep is left out it is sent as eAutoStep.prASLine. The text and coordinates are
        /// VARIANTs, so a number or a string can be boxed into them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811130)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddTextAt([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] ref object Text, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// The current frame is identified by a string, not a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028779)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CurrentFrame();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028779)]
        public virtual extern void set_CurrentFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Like CurrentFrame, the current page is read and written as a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028778)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CurrentPage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028778)]
        public virtual extern void set_CurrentPage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// CurrentX and CurrentY are int properties, unlike the margin and drawing coordinates,
        /// which are VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028777)]
        public virtual extern int get_CurrentX();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028777)]
        public virtual extern void set_CurrentX([In, Out] ref int p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028776)]
        public virtual extern int get_CurrentY();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028776)]
        public virtual extern void set_CurrentY([In, Out] ref int p0);
        
        /// <summary>
        /// Takes a file name as a BSTR and returns a string result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811131)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RtfImport([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// sData is required, while position and size are optional VARIANTs that are sent as
        /// missing when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811132)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ParaText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// The margin comes back as a VARIANT, so the managed result is whatever boxed type the
        /// component chose, and the caller must check or convert it before using it as a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028775)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageMarginLeft();
        
        /// <summary>
        /// A boxed int goes as VT_I4 and a boxed double as VT_R8, e.g. object v = 720;
        /// set_PageMarginLeft(ref v) sends VT_I4 720.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028775)]
        public virtual extern void set_PageMarginLeft([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Same VARIANT-typed margin pattern as the left margin, under DispId 1745028774.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028774)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageMarginRight();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028774)]
        public virtual extern void set_PageMarginRight([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Same VARIANT-typed margin pattern, under DispId 1745028773.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028773)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageMarginTop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028773)]
        public virtual extern void set_PageMarginTop([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Same VARIANT-typed margin pattern, under DispId 1745028770.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028770)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageMarginBottom();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028770)]
        public virtual extern void set_PageMarginBottom([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Header size is a VARIANT property; its setter is declared before its getter, which does
        /// not affect binding.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028765)]
        public virtual extern void set_PageHeaderSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028765)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageHeaderSize();
        
        /// <summary>
        /// Footer size mirrors the header size: a VARIANT property under DispId 1745028764.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028764)]
        public virtual extern void set_PageFooterSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028764)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_PageFooterSize();
        
        /// <summary>
        /// ComAliasName marks the uint as an OLE_COLOR. In that format red is 0x000000FF (255),
        /// because the low byte holds red. As a uint, a value with the high bit set stays positive.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028763)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_BorderColor();
        
        /// <summary>
        /// Takes the OLE_COLOR by ref; ColorTranslator.ToOle converts a System.Drawing.Color to
        /// this uint form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028763)]
        public virtual extern void set_BorderColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// ePageNoType property under DispId 1745028762.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028762)]
        public virtual extern ePageNoType get_PageNumberType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028762)]
        public virtual extern void set_PageNumberType([In, Out] ref ePageNoType p0);
        
        /// <summary>
        /// sText is required. If MaxPages is left out it is sent as false, and if Align is left out
        /// it is sent as prALLeft. Unlike AddTextAt, this returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811133)]
        public virtual extern void AddPageNumberAt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, DefaultParameterValue(false)] ref bool MaxPages, [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);
        
        /// <summary>
        /// Page and PageNumber both take bMaxpages, sent as false when it is omitted, and return a
        /// string, but each has its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811134)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Page([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811135)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string PageNumber([In, Out, Optional, DefaultParameterValue(false)] ref bool bMaxpages);
        
        /// <summary>
        /// Font size is a VARIANT, so a fractional value such as 10.5 can be boxed as a double and
        /// sent as VT_R8.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028761)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_FontSize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028761)]
        public virtual extern void set_FontSize([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Boolean font flag; the italic, strikethrough and underline flags below follow the same
        /// get_/set_ pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028760)]
        public virtual extern bool get_FontBold();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028760)]
        public virtual extern void set_FontBold([In, Out] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028759)]
        public virtual extern bool get_FontItalic();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028759)]
        public virtual extern void set_FontItalic([In, Out] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028758)]
        public virtual extern bool get_FontStrikethru();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028758)]
        public virtual extern void set_FontStrikethru([In, Out] ref bool p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028757)]
        public virtual extern bool get_FontUnderline();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028757)]
        public virtual extern void set_FontUnderline([In, Out] ref bool p0);
        
        /// <summary>
        /// Font name read as a BSTR; set_FontName writes it back under DispId 1745028756.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028756)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FontName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028756)]
        public virtual extern void set_FontName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Line width is a VARIANT, read back as a boxed object whose type the component chooses.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028755)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_DrawWidth();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028755)]
        public virtual extern void set_DrawWidth([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// The four coordinates are required ref VARIANTs, so each needs a boxed local, e.g. object
        /// x1 = 0. If lbLineBox is left out it is sent as prLBLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811136)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawLine([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);
        
        /// <summary>
        /// Centre and radius are all required VARIANTs; the result is a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811137)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawCircle([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// Like DrawCircle but with separate x and y radii.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811138)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawEllipse([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);
        
        /// <summary>
        /// The single ply VARIANT can carry an array; a managed array boxed in the object crosses
        /// COM as a SAFEARRAY.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811139)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawPolygon([In, Out, MarshalAs(UnmanagedType.Struct)] ref object ply);
        
        /// <summary>
        /// Two corners and a radius, all required VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811140)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawRoundRect([In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// The picture is named by a string and qualified by an eStoreType. Position is required,
        /// while width and height are optional VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811141)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawPicture([In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, [In, Out] ref eStoreType StoreType, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Takes a stdole.StdPicture interface instead of a string and has no eStoreType. Position
        /// is required, and width and height remain optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811142)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawPictureMemory([In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture pix, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Set name, symbol id and vParam are required, while position and size are optional
        /// VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811143)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawSymbol([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);
        
        /// <summary>
        /// Arrow types for each end go as enums, and sizes and the four coordinates go as required
        /// VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811144)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawArrow([In, Out] ref eArrowType atStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeStart, [In, Out] ref eArrowType atEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2);
        
        /// <summary>
        /// Takes a single point as two required VARIANTs and returns a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811145)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawPSet([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);
        
        /// <summary>
        /// OldPage is optional; leaving it out sends its declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811146)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddPageTemplate([In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);
        
        /// <summary>
        /// Returns all styles as one string and takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811147)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAllStyles();
        
        /// <summary>
        /// A style is chosen by its name string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811148)]
        public virtual extern void ApplyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        
        /// <summary>
        /// Only Name is required. Each of the seven style attributes is an optional VARIANT, and
        /// any that are not passed are sent as missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811149)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontName, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object FontSize, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Bold, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Underline, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Italic, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ForeColor, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object BackColor);
        
        /// <summary>
        /// The property to change is named by the Prop string, and its value is a VARIANT, so any
        /// boxed type can be sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811150)]
        public virtual extern void ModifyStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        
        /// <summary>
        /// Takes a file name BSTR and returns a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811151)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string FileToString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Int rotation property under DispId 1745028754.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028754)]
        public virtual extern int get_TextRotation();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028754)]
        public virtual extern void set_TextRotation([In, Out] ref int p0);
        
        /// <summary>
        /// LeadingType and LeadingVal are separate properties; the value is a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028753)]
        public virtual extern eLeadingType get_LeadingType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028753)]
        public virtual extern void set_LeadingType([In, Out] ref eLeadingType p0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028752)]
        public virtual extern double get_LeadingVal();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028752)]
        public virtual extern void set_LeadingVal([In, Out] ref double p0);
        
        /// <summary>
        /// Both arguments cross as COM interface pointers, an MSXML2.IXMLDOMDocument2 and an
        /// ADODB.Recordset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811152)]
        public virtual extern void FormADO([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// Returns an IXMLDOMDocument2, the same interface type that FormADO, FormDisplay and
        /// LoadXML accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MSXML2.IXMLDOMDocument2 ReadForm([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// All four arguments are required: the XML document, a VBA.Collection of parameters, and
        /// start coordinates as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811154)]
        public virtual extern void FormDisplay([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colParam, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xStart, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yStart);
        
        /// <summary>
        /// Stores a value under an Item string; DocInfoGet reads by the same kind of key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811155)]
        public virtual extern void DocInfoSet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811156)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DocInfoGet([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Item);
        
        /// <summary>
        /// Takes three identifying strings, page, frame and element, and returns a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811157)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddReference([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Page, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Frame, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Element);
        
        /// <summary>
        /// Each export method takes one OutputLocation string and has its own consecutive DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811158)]
        public virtual extern void ExportBMP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811159)]
        public virtual extern void ExportJPG([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811160)]
        public virtual extern void ExportHTML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811161)]
        public virtual extern void ExportPDF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811162)]
        public virtual extern void ExportRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811163)]
        public virtual extern void ExportText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Text and the BarCodeType are required, while position, size and the check-digit flag are
        /// optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811164)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddBarCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref BarCodeType bct, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, [In, Out, Optional] ref bool bAddCheckDigit);
        
        /// <summary>
        /// OLE_COLOR uint property, in the same format as BorderColor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028751)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_BackColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028751)]
        public virtual extern void set_BackColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Foreground colour as an OLE_COLOR uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028750)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_ForeColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028750)]
        public virtual extern void set_ForeColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Fill colour as an OLE_COLOR uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028749)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_FillColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028749)]
        public virtual extern void set_FillColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// This uint property carries the OLE_COLOR alias like the colour properties.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028748)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_FillStyle();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028748)]
        public virtual extern void set_FillStyle([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Line colour as an OLE_COLOR uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028747)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint get_LineColor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028747)]
        public virtual extern void set_LineColor([In, Out, ComAliasName("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Typed with VBRUN.DrawStyleConstants, an enum from the Visual Basic runtime library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028746)]
        public virtual extern VBRUN.DrawStyleConstants get_LineType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028746)]
        public virtual extern void set_LineType([In, Out] ref VBRUN.DrawStyleConstants p0);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811165)]
        public virtual extern void ClearFrame();
        
        /// <summary>
        /// Takes an already loaded XML document, while LoadXMLFromFile takes a file name instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811166)]
        public virtual extern void LoadXML([In, Out, MarshalAs(UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811167)]
        public virtual extern void LoadXMLFromFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes a file name string for saving.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811168)]
        public virtual extern void SaveXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811169)]
        public virtual extern void NewReport();
        
        /// <summary>
        /// Both VBA.Collection arguments are required. CX and CY are optional VARIANTs, and if
        /// etsStep is left out it is sent as prASLine. It returns a bool from the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811170)]
        public virtual extern bool Tabulate([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldValues, [In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CX, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object CY, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// All six options are optional VARIANTs, so a caller can pass just one by name and the
        /// other five arrive as missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811171)]
        public virtual extern void ModifyReport([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object GroupCol, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);
        
        /// <summary>
        /// The recordset is required. If Headers and bWidths are left out they are sent as false,
        /// and etsStep as prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811172)]
        public virtual extern void RecordsetReport([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, [In, Out, Optional, DefaultParameterValue(false)] ref bool Headers, [In, Out, Optional, DefaultParameterValue(false)] ref bool bWidths, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811173)]
        public virtual extern void ReportHeaders([In, Out, MarshalAs(UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// All ten column settings are required here. ModifyColumn takes the same list with
        /// everything but Id optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811174)]
        public virtual extern void NewColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Title, [In, Out] ref int ColWidth, [In, Out] ref int ColSpaceLeft, [In, Out] ref int ColSpaceRight, [In, Out] ref int DecSpace, [In, Out] ref eColAlign Align, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out] ref eFormatType FormatType, [In, Out] ref eCalcType CalcType);
        
        /// <summary>
        /// Omitted int and enum arguments are sent as -1, and omitted Title or Fmt as missing. For
        /// example, ModifyColumn(ref id, ColWidth: ref w) sends w and -1 for ColSpaceLeft,
        /// ColSpaceRight, DecSpace, Align, FormatType and CalcType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811175)]
        public virtual extern void ModifyColumn([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColWidth, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, [In, Out, Optional, DefaultParameterValue(-1)] ref int DecSpace, [In, Out, Optional, DefaultParameterValue((eColAlign)(-1))] ref eColAlign Align, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In, Out, Optional, DefaultParameterValue((eFormatType)(-1))] ref eFormatType FormatType, [In, Out, Optional, DefaultParameterValue((eCalcType)(-1))] ref eCalcType CalcType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811176)]
        public virtual extern void About();
        
        /// <summary>
        /// If Line is left out it is sent as false; the style is looked up by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811177)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetStyle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, Optional, DefaultParameterValue(false)] ref bool Line);
        
        /// <summary>
        /// Returns an int count straight from the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811178)]
        public virtual extern int TotalPages();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811179)]
        public virtual extern void KillDoc();
        
        /// <summary>
        /// start is required, and nEnd is sent as -1 when it is omitted, so DeletePage(ref s)
        /// passes s and -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811180)]
        public virtual extern void DeletePage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// Same arguments and defaults as DeletePage: start is required and nEnd defaults to -1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811181)]
        public virtual extern void ClearPage([In, Out] ref int start, [In, Out, Optional, DefaultParameterValue(-1)] ref int nEnd);
        
        /// <summary>
        /// Only Text is required. sFontName, bBold and bItalic have declared defaults, while Color
        /// is optional with no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811182)]
        public virtual extern void Watermark([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In, Out, Optional, DefaultParameterValue(false)] ref bool bBold, [In, Out, Optional, DefaultParameterValue(false)] ref bool bItalic);
        
        /// <summary>
        /// Grid goes as an IDispatch pointer, so a managed object passed here must be visible to
        /// COM.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811183)]
        public virtual extern void GridReport([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Takes one VARIANT by ref and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811184)]
        public virtual extern int C_Twips([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// A plain ePaperSize property with no argument, unlike PaperSize, which takes pageName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028745)]
        public virtual extern ePaperSize get_PageSize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028745)]
        public virtual extern void set_PageSize([In, Out] ref ePaperSize p0);
        
        /// <summary>
        /// Name and all four geometry VARIANTs are required; the result is a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811185)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddFrame([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);
        
        /// <summary>
        /// Same parameter list as AddPage, including the optional ePaperSize.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811186)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AddFirstPage([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Returns an int and takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811187)]
        public virtual extern int ParaNextY();
        
        /// <summary>
        /// FrameLeft, FrameTop, FrameWidth and FrameHeight each return an int and take no
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811188)]
        public virtual extern int FrameLeft();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811189)]
        public virtual extern int FrameTop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811190)]
        public virtual extern int FrameWidth();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811191)]
        public virtual extern int FrameHeight();
        
        /// <summary>
        /// Takes an int by ref and returns a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811192)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RomanNumber([In, Out] ref int Number);
        
        /// <summary>
        /// The array is passed by ref with In and Out, so the caller's variable may refer to a
        /// different array after the call. If etsStep is left out it is sent as prASLine.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811193)]
        public virtual extern void ArrayReport([In, Out] ref System.Array Dt, [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// X and Y are required ints. If Width and Height are left out they are sent as -1f, and
        /// frm goes as an IDispatch pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811194)]
        public virtual extern void DrawForm([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object frm, [In, Out] ref int X, [In, Out] ref int Y, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Width, [In, Out, Optional, DefaultParameterValue(-1f)] ref float Height);
        
        /// <summary>
        /// Takes a file name as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811195)]
        public virtual extern void LoadTextFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes an RTF file name as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811196)]
        public virtual extern void ShowRTF([In, Out, MarshalAs(UnmanagedType.BStr)] ref string RTFFile);
        
        /// <summary>
        /// Centre and radius are VARIANTs, but dStart, dEnd and dAspect are required floats, so
        /// they cannot take boxed values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DrawArc([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, [In, Out] ref float dStart, [In, Out] ref float dEnd, [In, Out] ref float dAspect);
        
        /// <summary>
        /// ePreviewExport property under DispId 1745028938.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028938)]
        public virtual extern ePreviewExport get_OutputFileType();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028938)]
        public virtual extern void set_OutputFileType([In, Out] ref ePreviewExport p0);
        
        /// <summary>
        /// Despite the Set prefix, this is a boolean property with this getter and a setter named
        /// set_SetPrintToFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028937)]
        public virtual extern bool get_SetPrintToFile();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1745028937)]
        public virtual extern void set_SetPrintToFile([In, Out] ref bool p0);
        
        /// <summary>
        /// Takes the icon as a file name string, unlike Icon, which takes a StdPicture.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610811216)]
        public virtual extern void IconFilename([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filename);
    }
}
