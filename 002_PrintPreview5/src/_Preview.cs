#pragma warning disable 1591

namespace PrintPreview5
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// _Preview Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("11A62118-B2EE-42A4-A57E-8DFDFF8B74C4")]
    public interface _Preview
    {
        /// <summary>
        /// Declared first, so it takes vtable slot 7 (zero-based), after IUnknown's three slots and
        /// IDispatch's four. set_RightToLeft then takes slot 8 and get_RightToLeft slot 9.
        /// Inserting, removing or moving any member shifts every later slot, and early-bound calls
        /// then reach the wrong native method. Both strings travel in and out as BSTRs, so the
        /// component's write-back replaces the caller's variables. A failing HRESULT surfaces as a
        /// managed exception, and the bool result crosses as a VARIANT_BOOL, where true is -1 and
        /// false is 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811106)]
        bool Authorize([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LicenseKey);
        
        /// <summary>
        /// The SpecialName flag, the set_ prefix and the DispId shared with get_RightToLeft mark
        /// this as the put half of one automation property, so late-bound callers reach both halves
        /// through that single DispId. The value is passed by reference. C# lets COM interface
        /// calls omit ref and pass a literal, in which case it sends a temporary copy and drops the
        /// write-back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028833)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_RightToLeft([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Get half of RightToLeft, declared after its setter. The setter-then-getter order is part
        /// of the vtable layout, so keep it as declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028833)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_RightToLeft();
        
        /// <summary>
        /// Put half of TopPositionPreviewWindow, passed as a 32-bit int by reference. It shares its
        /// DispId with the getter that follows. As with RightToLeft, the setter comes first in the
        /// slot order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028832)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_TopPositionPreviewWindow([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Returns the stored top position as a plain 32-bit int taken from the method's retval.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028832)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_TopPositionPreviewWindow();
        
        /// <summary>
        /// Put half of LeftPositionPreviewWindow, the horizontal counterpart of the top position
        /// above. It follows the same setter-first order and the same by-reference int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028831)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_LeftPositionPreviewWindow([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Returns the left position as a 32-bit int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028831)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_LeftPositionPreviewWindow();
        
        /// <summary>
        /// Put half of QuitAfterPrint. The bool crosses as a VARIANT_BOOL, so a managed true
        /// arrives as -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028830)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_QuitAfterPrint([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Get half of QuitAfterPrint, converted back from VARIANT_BOOL to a managed bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028830)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_QuitAfterPrint();
        
        /// <summary>
        /// From here the getter precedes its setter, unlike the pairs above. Both orders occur in
        /// this interface and each must be kept. The returned BSTR is copied into a managed string
        /// and the native copy is freed by the marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028828)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_OutputFile();
        
        /// <summary>
        /// Put half of OutputFile. A null string is sent as a null BSTR pointer, not as an empty
        /// string. Any change the component makes to the value is copied back into the caller's
        /// variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028828)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_OutputFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the Output property as an OutputType. The enum crosses as its underlying
        /// integer, so a value the component returns may have no named member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028827)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        OutputType get_Output();
        
        /// <summary>
        /// Put half of Output. EndDocument also accepts an OutputType, either passed explicitly or
        /// defaulted to prOTDefault.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028827)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_Output([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref OutputType p0);
        
        /// <summary>
        /// Both arguments are optional with declared defaults. When a caller omits them, C#
        /// supplies OutputType.prOTDefault and ePaperBin.prBNDefault and also drops the need for
        /// ref. The paper bin type matches the value type of get_PaperBin and set_PaperBin.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811107)]
        void EndDocument([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(OutputType.prOTDefault)] ref OutputType ThisOutput, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);
        
        /// <summary>
        /// Returns the WindowState property as a WindowStateType, which crosses as its integer
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028826)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        WindowStateType get_WindowState();
        
        /// <summary>
        /// Put half of WindowState. The value is passed by reference under the same DispId as the
        /// getter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028826)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_WindowState([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref WindowStateType p0);
        
        /// <summary>
        /// A plain method, not a property accessor. It takes a LanguageType by reference and has no
        /// matching getter in this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811108)]
        void SetLanguage([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref LanguageType Language);
        
        /// <summary>
        /// A method with its own DispId, separate from the PrinterName property declared next. It
        /// takes the name as an in/out BSTR, so the caller's variable may be rewritten on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811109)]
        void SetPrinter([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string PrinterName);
        
        /// <summary>
        /// Get half of PrinterName, returning a BSTR that is converted to a managed string and
        /// freed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028825)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PrinterName();
        
        /// <summary>
        /// Put half of PrinterName, sharing the getter's DispId. Note that SetPrinter is a
        /// different vtable slot and DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028825)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PrinterName([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// An indexed property getter whose index is an optional VARIANT. An omitted pageName is
        /// sent as Type.Missing, which crosses as VT_ERROR with DISP_E_PARAMNOTFOUND, the
        /// automation marker for a missing argument. Passing null instead sends VT_EMPTY, which the
        /// component receives as a different value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028824)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePaperBin get_PaperBin(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// Indexed property put: the index comes first and the new value last, which is the order
        /// automation uses for property puts with arguments. The value p1 is Optional without a
        /// default, so omitting it sends default(ePaperBin), the enum's zero value, rather than a
        /// missing marker.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028824)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PaperBin(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, 
                    [In, Out, Optional] ref ePaperBin p1);
        
        /// <summary>
        /// Indexed getter for PaperSize, using the same optional VARIANT index scheme as
        /// get_PaperBin.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028823)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePaperSize get_PaperSize(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName);
        
        /// <summary>
        /// Put half of PaperSize, index first and value last. An omitted p1 becomes
        /// default(ePaperSize), the zero value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028823)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PaperSize(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object pageName, 
                    [In, Out, Optional] ref ePaperSize p1);
        
        /// <summary>
        /// Put half of PagesOpt. The ePagesOpt value crosses as its integer and is passed by
        /// reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PagesOpt([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref ePagesOpt p0);
        
        /// <summary>
        /// Get half of PagesOpt, declared after its setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028822)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePagesOpt get_PagesOpt();
        
        /// <summary>
        /// Put half of OddEven, again in setter-first order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028821)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_OddEven([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eOddEven p0);
        
        /// <summary>
        /// Returns OddEven as an eOddEven value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028821)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        eOddEven get_OddEven();
        
        /// <summary>
        /// Put half of OrientOpt. This property is separate from the Orientation property declared
        /// further down, which uses the eOrientation type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_OrientOpt([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eOrientOpt p0);
        
        /// <summary>
        /// Get half of OrientOpt.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028820)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        eOrientOpt get_OrientOpt();
        
        /// <summary>
        /// Put half of PageRange. Unlike the enum-based page options above, PageRange is a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028819)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageRange([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns PageRange as a managed string copied from the returned BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028819)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_PageRange();
        
        /// <summary>
        /// Takes the text as an in/out BSTR and returns a 32-bit int height computed by the
        /// component. The text variable itself may be rewritten on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811110)]
        int TextHeight([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Width counterpart of TextHeight, with the same BSTR parameter and int result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811111)]
        int TextWidth([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Looks up a string by integer Id. The Id is passed by reference, so a literal works only
        /// through C#'s omit-ref allowance for COM calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811112)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetInterfaceText([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int Id);
        
        /// <summary>
        /// Counterpart of GetInterfaceText, keyed by the same integer Id. The text is sent as an
        /// in/out BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811113)]
        void SetInterfaceText([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int Id, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Text);
        
        /// <summary>
        /// Takes no arguments and returns nothing. Its whole effect happens inside the component,
        /// and a failing HRESULT is thrown as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811115)]
        void GenerateCustomButton();
        
        /// <summary>
        /// Parameterless call with its own DispId; like GenerateCustomButton, it reports nothing
        /// back except failure.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811116)]
        void GenerateEndPrint();
        
        /// <summary>
        /// Parameterless call that reports only through an exception on a failing HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811117)]
        void GeneratePrintCancel();
        
        /// <summary>
        /// The StdPicture is passed as an interface pointer by reference, so the component can hand
        /// back a different picture object in the same variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811118)]
        void SetStatusBarIcon([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// Same shape as SetStatusBarIcon: one StdPicture interface pointer, in and out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811119)]
        void SetEMailFormPicture([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref stdole.StdPicture bmp);
        
        /// <summary>
        /// Despite the property-like name, this is a method with one StdPicture argument and no
        /// getter. Its parameter shares the name Icon with the method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811120)]
        void Icon([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref stdole.StdPicture Icon);
        
        /// <summary>
        /// Both arguments are by value with In only, so nothing is written back and literals can be
        /// passed directly. The float crosses as a 4-byte single. The result is the value expressed
        /// in twips, the unit of 1/1440 inch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811125)]
        float ConvertToTwip([System.Runtime.InteropServices.In] PrinterScaleType prScale, [System.Runtime.InteropServices.In] float Value);
        
        /// <summary>
        /// Inverse direction of ConvertToTwip, with the same PrinterScaleType selector and by-value
        /// float arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811126)]
        float ConvertFromTwip([System.Runtime.InteropServices.In] PrinterScaleType prScale, [System.Runtime.InteropServices.In] float Value);
        
        /// <summary>
        /// Takes the input text as a BSTR and the parameters as a VBA.Collection interface pointer,
        /// and returns the resulting string. Both arguments are in/out references.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811127)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string Substitution([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string InputStr, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBA.Collection Params);
        
        /// <summary>
        /// Returns Orientation as an eOrientation, a different property and type from OrientOpt.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028783)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        eOrientation get_Orientation();
        
        /// <summary>
        /// Put half of Orientation, sharing the getter's DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028783)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_Orientation([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eOrientation p0);
        
        /// <summary>
        /// Get half of ShowPrintable, returned as VARIANT_BOOL and converted to bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028782)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_ShowPrintable();
        
        /// <summary>
        /// Put half of ShowPrintable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028782)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_ShowPrintable([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Returns ShowPrintableColor as a plain int. Unlike BorderColor and the other colors
        /// below, it carries no OLE_COLOR alias.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028781)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_ShowPrintableColor();
        
        /// <summary>
        /// Put half of ShowPrintableColor, a signed 32-bit int passed by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028781)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_ShowPrintableColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Every argument is optional. The six VARIANT arguments, when omitted, arrive as missing
        /// markers. vPageSize has no default, so an omitted page size arrives as the ePaperSize
        /// zero value. The returned BSTR becomes a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811128)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                    [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Same six optional VARIANT arguments as AddPage, but without the page size argument.
        /// Positional calls that work for AddPage therefore also fit here as long as they stop
        /// before the seventh argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811129)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string NewPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS);
        
        /// <summary>
        /// Get half of ShowBorder, a VARIANT_BOOL property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028780)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_ShowBorder();
        
        /// <summary>
        /// Put half of ShowBorder.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028780)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_ShowBorder([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Text is a VARIANT whose declared default is a string, so an omitted Text still arrives
        /// as a string VARIANT. The omitted positions arrive as missing markers. Align and etsStep
        /// fall back to prALLeft and prASLine. The result comes back as a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811130)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddTextAt(
                    [In, Out, Optional, DefaultParameterValue("")] [MarshalAs(UnmanagedType.Struct)] ref object Text, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, 
                    [In, Out, Optional, DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Returns CurrentFrame as a string, not a number. Frames are identified by text here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028779)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CurrentFrame();
        
        /// <summary>
        /// Put half of CurrentFrame. It takes an in/out BSTR, so the caller's string may be
        /// replaced on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028779)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CurrentFrame([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns CurrentPage as a string, matching the string identifiers used for frames.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028778)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_CurrentPage();
        
        /// <summary>
        /// Put half of CurrentPage, passed as an in/out BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028778)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CurrentPage([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the CurrentX position as a 32-bit int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028777)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_CurrentX();
        
        /// <summary>
        /// Put half of CurrentX, an int passed by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028777)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CurrentX([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Returns the CurrentY position as a 32-bit int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028776)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_CurrentY();
        
        /// <summary>
        /// Put half of CurrentY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028776)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CurrentY([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Takes a file name as an in/out BSTR and returns a string produced by the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811131)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RtfImport([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// sData is required. The four position and size VARIANTs are optional and arrive as
        /// missing markers when omitted. The result is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811132)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ParaText(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sData, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Returns the left margin as a VARIANT, boxed into an object whose runtime type follows
        /// the VARIANT type the component returns. A direct unboxing cast to the wrong numeric type
        /// throws InvalidCastException, whereas Convert accepts any numeric type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028775)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageMarginLeft();
        
        /// <summary>
        /// Put half of PageMarginLeft. The argument is not optional, so a value is always sent.
        /// null crosses as VT_EMPTY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028775)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageMarginLeft(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Returns the right margin as a boxed VARIANT, read the same way as the left margin.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028774)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageMarginRight();
        
        /// <summary>
        /// Put half of PageMarginRight, a required VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028774)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageMarginRight(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Returns the top margin as a boxed VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028773)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageMarginTop();
        
        /// <summary>
        /// Put half of PageMarginTop.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028773)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageMarginTop(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Returns the bottom margin as a boxed VARIANT. Its DispId differs from the other margins
        /// but is shared with its own setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028770)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageMarginBottom();
        
        /// <summary>
        /// Put half of PageMarginBottom.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028770)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageMarginBottom(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        /// <summary>
        /// Put half of PageHeaderSize, declared before its getter, which fixes this order in the
        /// vtable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028765)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageHeaderSize(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Get half of PageHeaderSize, a boxed VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028765)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageHeaderSize();
        
        /// <summary>
        /// Put half of PageFooterSize, again setter first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028764)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageFooterSize(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Get half of PageFooterSize, returned as a boxed VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028764)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_PageFooterSize();
        
        /// <summary>
        /// The color is an unsigned 32-bit value. The ComAliasName keeps the stdole.OLE_COLOR name
        /// in type information. An RGB OLE_COLOR stores red in the low byte, so pure red is
        /// 0x000000FF, or 255.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028763)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_BorderColor();
        
        /// <summary>
        /// Put half of BorderColor, passed as a uint by reference with the same OLE_COLOR alias.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028763)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_BorderColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns PageNumberType as an ePageNoType value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028762)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePageNoType get_PageNumberType();
        
        /// <summary>
        /// Put half of PageNumberType.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028762)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageNumberType([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref ePageNoType p0);
        
        /// <summary>
        /// sText is required. Positions default to missing markers, MaxPages to false and Align to
        /// prALLeft. This method returns nothing, unlike AddTextAt.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811133)]
        void AddPageNumberAt(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string sText, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool MaxPages, 
                    [In, Out, Optional, DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);
        
        /// <summary>
        /// Returns a string. bMaxpages is optional and defaults to false when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811134)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string Page([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool bMaxpages);
        
        /// <summary>
        /// Same signature shape as Page, with its own DispId and the same false default for
        /// bMaxpages.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811135)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string PageNumber([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool bMaxpages);
        
        /// <summary>
        /// Returns the font size as a boxed VARIANT. Read it with Convert rather than a fixed
        /// unboxing cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028761)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_FontSize();
        
        /// <summary>
        /// Put half of FontSize, sent as a VARIANT that takes its type from the boxed value passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028761)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontSize([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// Get half of FontBold, returned as a VARIANT_BOOL and converted to bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028760)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_FontBold();
        
        /// <summary>
        /// Put half of FontBold.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028760)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontBold([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Get half of FontItalic.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028759)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_FontItalic();
        
        /// <summary>
        /// Put half of FontItalic.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028759)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontItalic([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Get half of FontStrikethru.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028758)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_FontStrikethru();
        
        /// <summary>
        /// Put half of FontStrikethru.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028758)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontStrikethru([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Get half of FontUnderline.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028757)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_FontUnderline();
        
        /// <summary>
        /// Put half of FontUnderline.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028757)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontUnderline([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Returns FontName as a managed string copied from the returned BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028756)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_FontName();
        
        /// <summary>
        /// Put half of FontName. A null string arrives as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028756)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FontName([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns DrawWidth as a boxed VARIANT, like the other size properties.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028755)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_DrawWidth();
        
        /// <summary>
        /// Put half of DrawWidth.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028755)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_DrawWidth([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object p0);
        
        /// <summary>
        /// The four endpoint VARIANTs are required. lbLineBox defaults to prLBLine when omitted,
        /// and the result is returned as a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811136)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawLine(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, 
                    [In, Out, Optional, DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);
        
        /// <summary>
        /// Centre and radius are all required VARIANTs; the method returns a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811137)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawCircle(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);
        
        /// <summary>
        /// Like DrawCircle but with separate x and y radii, all four VARIANTs required.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811138)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawEllipse(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xRad, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yRad);
        
        /// <summary>
        /// Takes the whole shape as one VARIANT argument and returns a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811139)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawPolygon([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object ply);
        
        /// <summary>
        /// Two corners plus a corner radius, all five VARIANTs required.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811140)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawRoundRect(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y1, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object x2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object y2, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius);

        /// <summary>
        /// pix is a BSTR paired with an eStoreType, followed by the required position. Width and
        /// height are optional VARIANTs that arrive as missing markers when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811141)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawPicture(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string pix, 
                    [In, Out] ref eStoreType StoreType, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// Same position and size arguments as DrawPicture, but the picture is a StdPicture
        /// interface pointer and there is no store type argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811142)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawPictureMemory(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref stdole.StdPicture pix, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight);
        
        /// <summary>
        /// SetName, SymbolId and vParam are required. Position and vSize are optional VARIANTs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811143)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawSymbol(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SetName, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string SymbolId, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vParam, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object yPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vSize);
        
        /// <summary>
        /// Argument order is start arrow type and size, end arrow type and size, then the two
        /// endpoints. Swapping the type/size pairs with the coordinates would still compile only
        /// where the types line up, so keep the order as declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811144)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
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
        /// Takes a single point as two required VARIANTs and returns a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811145)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawPSet(
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos);
        
        /// <summary>
        /// OldPage is optional with a string default. The result is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811146)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddPageTemplate(
                    [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string OldPage);
        
        /// <summary>
        /// Takes no arguments and returns one string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811147)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetAllStyles();
        
        /// <summary>
        /// Takes a style name as an in/out BSTR and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811148)]
        void ApplyStyle([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name);
        
        /// <summary>
        /// Name is required. Each of the seven style attributes is an optional VARIANT, so any
        /// attribute omitted arrives as a missing marker rather than a default value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811149)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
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
        /// Identifies the style and the property by name. The new value is a VARIANT, so its type
        /// follows the boxed value passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811150)]
        void ModifyStyle(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Style, 
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Prop, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object NewValue);
        
        /// <summary>
        /// Takes a file name and returns a string, both as BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811151)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FileToString([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Returns TextRotation as a 32-bit int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028754)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_TextRotation();
        
        /// <summary>
        /// Put half of TextRotation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028754)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_TextRotation([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int p0);
        
        /// <summary>
        /// Returns LeadingType as an eLeadingType.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028753)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        eLeadingType get_LeadingType();
        
        /// <summary>
        /// Put half of LeadingType.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028753)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_LeadingType([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eLeadingType p0);
        
        /// <summary>
        /// Returns LeadingVal as an 8-byte double, the only double property in this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028752)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        double get_LeadingVal();
        
        /// <summary>
        /// Put half of LeadingVal, a double by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028752)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_LeadingVal([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double p0);
        
        /// <summary>
        /// Takes an MSXML2 IXMLDOMDocument2 and an ADODB Recordset, both as interface pointers by
        /// reference, and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811152)]
        void FormADO([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// Returns an IXMLDOMDocument2 read from a file name. That type matches the xml parameter
        /// of FormADO, FormDisplay and LoadXML, so the result can be passed straight to them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811153)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MSXML2.IXMLDOMDocument2 ReadForm([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes an XML document, a VBA.Collection and two start coordinates as VARIANTs. All four
        /// are required.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811154)]
        void FormDisplay([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBA.Collection colParam, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xStart, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object yStart);
        
        /// <summary>
        /// Stores a string Value under a string Item.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811155)]
        void DocInfoSet([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Item, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Value);
        
        /// <summary>
        /// Counterpart of DocInfoSet, taking the same kind of Item string and returning a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811156)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DocInfoGet([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Item);
        
        /// <summary>
        /// Takes page, frame and element as three required BSTRs and returns a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811157)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddReference([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Page, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Frame, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Element);
        
        /// <summary>
        /// Takes the output location as an in/out BSTR. Like the other Export methods, it reports
        /// failure only through an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811158)]
        void ExportBMP([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same single-string shape as ExportBMP, with its own DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811159)]
        void ExportJPG([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same single-string shape as the other exports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811160)]
        void ExportHTML([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same single-string shape as the other exports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811161)]
        void ExportPDF([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Same single-string shape as the other exports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811162)]
        void ExportRTF([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Last of the six export calls, each with one OutputLocation string and no result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811163)]
        void ExportText([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string OutputLocation);
        
        /// <summary>
        /// Text and bct are required. Position and size are optional VARIANTs. bAddCheckDigit has
        /// no declared default, so omitting it sends false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811164)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddBarCode(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, 
                    [In, Out] ref BarCodeType bct, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vxPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vyPos, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vWidth, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vHeight, 
                    [In, Out, Optional] ref bool bAddCheckDigit);
        
        /// <summary>
        /// Returns BackColor as an OLE_COLOR-aliased uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028751)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_BackColor();
        
        /// <summary>
        /// Put half of BackColor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028751)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_BackColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns ForeColor as an OLE_COLOR-aliased uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028750)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_ForeColor();
        
        /// <summary>
        /// Put half of ForeColor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028750)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_ForeColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns FillColor as an OLE_COLOR-aliased uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028749)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_FillColor();
        
        /// <summary>
        /// Put half of FillColor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028749)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FillColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// FillStyle is declared as a uint with the same OLE_COLOR alias as the color properties,
        /// so it is read and written as an unsigned 32-bit value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028748)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_FillStyle();
        
        /// <summary>
        /// Put half of FillStyle, passed as that same aliased uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028748)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_FillStyle([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns LineColor as an OLE_COLOR-aliased uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028747)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint get_LineColor();
        
        /// <summary>
        /// Put half of LineColor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028747)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_LineColor([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] ref uint p0);
        
        /// <summary>
        /// Returns LineType as a VBRUN.DrawStyleConstants value taken from the Visual Basic runtime
        /// type library.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028746)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        VBRUN.DrawStyleConstants get_LineType();
        
        /// <summary>
        /// Put half of LineType.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028746)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_LineType([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref VBRUN.DrawStyleConstants p0);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811165)]
        void ClearFrame();
        
        /// <summary>
        /// Takes an already loaded IXMLDOMDocument2 as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811166)]
        void LoadXML([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref MSXML2.IXMLDOMDocument2 xml);
        
        /// <summary>
        /// File-based counterpart of LoadXML, taking a file name instead of a document object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811167)]
        void LoadXMLFromFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes a file name and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811168)]
        void SaveXML([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811169)]
        void NewReport();
        
        /// <summary>
        /// Both collections are required. CX and CY are optional VARIANTs, and etsStep defaults to
        /// prASLine. The bool result crosses as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811170)]
        bool Tabulate([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBA.Collection colFieldValues, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object CX, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object CY, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// All six arguments are optional VARIANTs, so a caller can pass only the settings it wants
        /// to change. Every omitted one arrives as a missing marker.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811171)]
        void ModifyReport([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object GroupCol, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object LineAroundReport, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object LineBeforeCalc, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object LineAfterCalc, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object ShowVerticalLines, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object ShowHorizontalLines);
        
        /// <summary>
        /// The recordset is required. Headers and bWidths default to false and etsStep to prASLine.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811172)]
        void RecordsetReport([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ADODB.Recordset oRecordset, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool Headers, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool bWidths, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Takes only the recordset, as an interface pointer by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811173)]
        void ReportHeaders([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ADODB.Recordset oRecordset);
        
        /// <summary>
        /// All ten arguments are required and passed by reference. Id is the string that
        /// ModifyColumn also takes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811174)]
        void NewColumn([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Id, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Title, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int ColWidth, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int ColSpaceLeft, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int ColSpaceRight, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int DecSpace, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eColAlign Align, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Fmt, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eFormatType FormatType, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref eCalcType CalcType);
        
        /// <summary>
        /// Only Id is required. Each omitted integer and enum argument is sent as -1 because of its
        /// declared default, and the enum arguments carry -1 cast to the enum type. Omitted Title
        /// and Fmt arrive as missing VARIANT markers instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811175)]
        void ModifyColumn(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Id, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Title, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColWidth, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceLeft, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int ColSpaceRight, 
                    [In, Out, Optional, DefaultParameterValue(-1)] ref int DecSpace, 
                    [In, Out, Optional, DefaultParameterValue((eColAlign)(-1))] ref eColAlign Align, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object Fmt, 
                    [In, Out, Optional, DefaultParameterValue((eFormatType)(-1))] ref eFormatType FormatType, 
                    [In, Out, Optional, DefaultParameterValue((eCalcType)(-1))] ref eCalcType CalcType);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811176)]
        void About();
        
        /// <summary>
        /// Name is required and Line defaults to false. The result is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811177)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetStyle([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool Line);
        
        /// <summary>
        /// Returns a 32-bit int count with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811178)]
        int TotalPages();
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811179)]
        void KillDoc();
        
        /// <summary>
        /// start is required. When nEnd is omitted it is sent as -1, its declared default.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811180)]
        void DeletePage([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int start, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] ref int nEnd);
        
        /// <summary>
        /// Same argument shape and the same -1 default for nEnd as DeletePage.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811181)]
        void ClearPage([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int start, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] ref int nEnd);
        
        /// <summary>
        /// Text is required. Color has no declared default, so an omitted color is sent as 0.
        /// sFontName falls back to its string default, and bBold and bItalic to false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811182)]
        void Watermark(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, 
                    [In, Out, Optional, ComAliasName("stdole.OLE_COLOR")] ref uint Color, 
                    [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string sFontName, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool bBold, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool bItalic);
        
        /// <summary>
        /// The grid is passed as an IDispatch pointer, so the argument must be an object that
        /// exposes IDispatch. etsStep defaults to prASLine.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811183)]
        void GridReport([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object Grid, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// Takes one VARIANT by reference and returns a 32-bit int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811184)]
        int C_Twips([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// Returns PageSize as an ePaperSize, a separate property from the indexed PaperSize.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028745)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePaperSize get_PageSize();
        
        /// <summary>
        /// Put half of PageSize.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028745)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_PageSize([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref ePaperSize p0);
        
        /// <summary>
        /// All five arguments are required: the name as a BSTR and the position and size as
        /// VARIANTs. The result is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811185)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddFrame(
                    [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vxp, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vyp, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vw, 
                    [In, Out, MarshalAs(UnmanagedType.Struct)] ref object vh);
        
        /// <summary>
        /// Same argument list as AddPage, but with its own DispId. Omitted margins and sizes arrive
        /// as missing markers, and an omitted vPageSize arrives as the ePaperSize zero value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811186)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string AddFirstPage(
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginRight, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginTop, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object MarginBottom,
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPHS, 
                    [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object vPFS, 
                    [In, Out, Optional] ref ePaperSize vPageSize);
        
        /// <summary>
        /// Returns a 32-bit int with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811187)]
        int ParaNextY();
        
        /// <summary>
        /// Returns a 32-bit int with no arguments. It is one of four frame geometry queries with
        /// the same shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811188)]
        int FrameLeft();
        
        /// <summary>
        /// Returns a 32-bit int with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811189)]
        int FrameTop();
        
        /// <summary>
        /// Returns a 32-bit int with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811190)]
        int FrameWidth();
        
        /// <summary>
        /// Last of the four frame geometry queries, also a no-argument int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811191)]
        int FrameHeight();
        
        /// <summary>
        /// Takes an int by reference and returns the component's string for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811192)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RomanNumber([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int Number);
        
        /// <summary>
        /// Takes a System.Array by reference. etsStep defaults to prASLine.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811193)]
        void ArrayReport([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref System.Array Dt, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute(eAutoStep.prASLine)] ref eAutoStep etsStep);
        
        /// <summary>
        /// frm crosses as an IDispatch pointer. X and Y are required ints. Width and Height are
        /// floats that are sent as -1 when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811194)]
        void DrawForm([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object frm, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int Y, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute((float)-1)] ref float Width, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.DefaultParameterValueAttribute((float)-1)] ref float Height);
        
        /// <summary>
        /// Takes a file name and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811195)]
        void LoadTextFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
        
        /// <summary>
        /// Takes a file name and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811196)]
        void ShowRTF([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string RTFFile);

        /// <summary>
        /// Centre and radius are VARIANTs. The start, end and aspect values are required 4-byte
        /// floats passed by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811203)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DrawArc([In, Out, MarshalAs(UnmanagedType.Struct)] ref object xPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object yPos, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Radius, [In, Out] ref float dStart, [In, Out] ref float dEnd, [In, Out] ref float dAspect);
        
        /// <summary>
        /// Returns OutputFileType as an ePreviewExport value. It is a separate property from Output
        /// and OutputFile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028938)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        ePreviewExport get_OutputFileType();
        
        /// <summary>
        /// Put half of OutputFileType.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028938)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_OutputFileType([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref ePreviewExport p0);
        
        /// <summary>
        /// Get half of SetPrintToFile. Despite the verb in its name, it is a bool property with a
        /// shared DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028937)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        bool get_SetPrintToFile();
        
        /// <summary>
        /// Put half of SetPrintToFile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745028937)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_SetPrintToFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref bool p0);
        
        /// <summary>
        /// Last vtable slot: a method with one file-name string and no result. New members would
        /// have to go after it so that no existing slot moves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610811216)]
        void IconFilename([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename);
    }
}
